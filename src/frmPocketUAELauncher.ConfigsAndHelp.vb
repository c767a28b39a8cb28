' Builds the emulator's text configuration from the form's controls, saves it as a named '.uaerc'
' file in the configs folder under path, lists and deletes those files, and shows help message
' boxes. Clicking Save runs fBuildConfig, passes its string to fWrite, then calls fRefreshConfigs
' to reload the drop-down. Picking a saved entry hands its relative path to fLoadConfig and copies
' the name, without extension, into the file-name box. That box's TextChanged handler shows or
' hides Save. The field path, strExtraConfigItems and the controls are shared by all of these, and
' fToBinary and fToInteger convert between buffer slider positions and powers of two.
Option Explicit On

Partial Public Class frmPocketUAELauncher
    Inherits System.Windows.Forms.Form

#Region " Methods "
    ''' <summary>
    ''' Returns one string of key=value lines, each ended with vbCrLf, in a fixed order. Each key
    ''' comes from one control, from a fixed value, or from the extra items kept in
    ''' strExtraConfigItems, which are appended last without a trailing line break. The return type
    ''' is not declared, so the string comes back as Object.
    ''' </summary>
    Public Function fBuildConfig()
        ' // Build the UAERC file

        'BUILD config file
        ' // Kickstart ROM File
        Dim fileCreateConfig As String = "kickstart_rom_file=roms/" & fFixString(cboKickstart.SelectedValue) & vbCrLf

        ' // KICKSTART KEY FILE
        If cboKickstartKEY.SelectedIndex > 0 Then
            ' Index 0 counts as no key file, so no key line is written at all. The selected value
            ' is appended as it is, unlike the ROM name above, which goes through fFixString.
            fileCreateConfig = fileCreateConfig & "kickstart_key_file=keys/" & cboKickstartKEY.SelectedValue & vbCrLf
        End If

        ' // Processor
        fileCreateConfig = fileCreateConfig & "cpu_type=" & cboProcessor.Text & vbCrLf    ' Amiga Processor   

        ' // Chipset
        Select Case cboChipset.SelectedIndex
            ' Indexes 0 to 4 map in order to these five chipset words. Any other index, such as -1
            ' when nothing is selected, writes no chipset line.
            Case 0 : fileCreateConfig = fileCreateConfig & "chipset=ocs" & vbCrLf
            Case 1 : fileCreateConfig = fileCreateConfig & "chipset=ecs" & vbCrLf
            Case 2 : fileCreateConfig = fileCreateConfig & "chipset=ecs_agnus" & vbCrLf
            Case 3 : fileCreateConfig = fileCreateConfig & "chipset=ecs_denise" & vbCrLf
            Case 4 : fileCreateConfig = fileCreateConfig & "chipset=aga" & vbCrLf
        End Select

        ' // Speed
        Select Case trkSpeed.Value
            ' Slider positions 21 and 22 are the two far-right stops and become the words real and
            ' max. Every other position is written as its number, so position 5 gives cpu_speed=5.
            Case 21 : fileCreateConfig = fileCreateConfig & "cpu_speed=real" & vbCrLf
            Case 22 : fileCreateConfig = fileCreateConfig & "cpu_speed=max" & vbCrLf
            Case Else : fileCreateConfig = fileCreateConfig & "cpu_speed=" & CStr(trkSpeed.Value) & vbCrLf
        End Select

        ' // CPU Compatible?
        If chkCPUCompatible.Checked Then
            ' These CPU, copper, blitter and NTSC flags are written as true or false, while the
            ' display flags below use yes or no. Keep each key's own word form when adding or
            ' changing a line.
            fileCreateConfig = fileCreateConfig & "cpu_compatible=true" & vbCrLf
        Else
            fileCreateConfig = fileCreateConfig & "cpu_compatible=false" & vbCrLf
        End If

        ' // Fast Copper?
        If chkFastCopper.Checked Then
            fileCreateConfig = fileCreateConfig & "fast_copper=true" & vbCrLf
        Else
            fileCreateConfig = fileCreateConfig & "fast_copper=false" & vbCrLf
        End If

        ' // Chip Memory
        fileCreateConfig = fileCreateConfig & "chipmem_size=" & CStr(trkChipMemory.Value) & vbCrLf

        ' // Bogo Memory
        fileCreateConfig = fileCreateConfig & "bogomem_size=" & CStr(trkBogoMemory.Value) & vbCrLf

        ' // Fast Memory
        fileCreateConfig = fileCreateConfig & "fastmem_size=" & CStr(trkFastMemory.Value) & vbCrLf

        ' // Zoro3 Memory
        fileCreateConfig = fileCreateConfig & "z3mem_size=" & CStr(trkZ3Memory.Value) & vbCrLf

        ' // Width
        If cboWidth.SelectedIndex = 0 Then
            ' Index 0 writes the 320x240 low-resolution block with no line doubling. Every other
            ' index writes the 640x480 block with doubled lines, so any new screen mode needs its
            ' own branch here.
            fileCreateConfig = fileCreateConfig & "gfx_width=320" & vbCrLf
            fileCreateConfig = fileCreateConfig & "gfx_height=240" & vbCrLf
            fileCreateConfig = fileCreateConfig & "gfx_lores=yes" & vbCrLf
            fileCreateConfig = fileCreateConfig & "gfx_linemode=none" & vbCrLf
        Else
            fileCreateConfig = fileCreateConfig & "gfx_width=640" & vbCrLf
            fileCreateConfig = fileCreateConfig & "gfx_height=480" & vbCrLf
            fileCreateConfig = fileCreateConfig & "gfx_lores=no" & vbCrLf
            fileCreateConfig = fileCreateConfig & "gfx_linemode=double" & vbCrLf
        End If

        ' // Center
        fileCreateConfig = fileCreateConfig & "gfx_center_vertical=simple" & vbCrLf
        ' Centering has no control and is always written as simple for both axes.
        fileCreateConfig = fileCreateConfig & "gfx_center_horizontal=simple" & vbCrLf

        ' // Full Screen
        If chkFullScreen.Checked Then
            ' Full screen comes from a checkbox and is written as yes or no.
            fileCreateConfig = fileCreateConfig & "gfx_fullscreen_amiga=yes" & vbCrLf
        Else
            fileCreateConfig = fileCreateConfig & "gfx_fullscreen_amiga=no" & vbCrLf
        End If

        ' // Frame Rate
        fileCreateConfig = fileCreateConfig & "gfx_framerate=" & CStr(trkFrameSkip.Value) & vbCrLf

        ' // Fast Blitter
        If chkFastBlitter.Checked Then
            fileCreateConfig = fileCreateConfig & "immediate_blits=true" & vbCrLf
        Else
            fileCreateConfig = fileCreateConfig & "immediate_blits=false" & vbCrLf
        End If

        ' // NTSC
        If chkNTSC.Checked Then
            fileCreateConfig = fileCreateConfig & "ntsc=true" & vbCrLf
        Else
            fileCreateConfig = fileCreateConfig & "ntsc=false" & vbCrLf
        End If

        ' // Hard File
        If cboHardFile.SelectedIndex > 0 Then
            ' A hardfile line is written only when a real entry, index above 0, is chosen. The
            ' values before the path are fixed for every hardfile, and the cleaned name is
            ' prefixed with hdd/.
            fileCreateConfig = fileCreateConfig & "hardfile=rw,32,1,2,512,hdd/" & fFixString(cboHardFile.Text) & vbCrLf
        End If
        ' // Hard Directory
        If cboHardDirectory.SelectedIndex > 0 Then
            ' The volume name is "HDD_" plus the whole entry, and the same entry is the path after
            ' the colon, as fLoadConfig reads them.
            fileCreateConfig = fileCreateConfig & "filesystem=rw," & "HDD_" & cboHardDirectory.Text & ":" & fFixString(cboHardDirectory.Text) & vbCrLf
        End If

        ' // Disk Drives
        Dim intNumFloppies As Integer = 1

        ' Empty drives get type -1 instead of a file. The count is set by the last filled drive
        ' among DF1 to DF3, so with DF0 and DF2 filled and DF1 empty, DF2 sets it to 3 and
        ' nr_floppies=3 is written.
        If cboDF0.SelectedIndex > 0 Then
            fileCreateConfig = fileCreateConfig & "floppy0=disks/" & fFixString(cboDF0.Text) & vbCrLf
        Else
            fileCreateConfig = fileCreateConfig & "floppy0type=-1" & vbCrLf
        End If
        If cboDF1.SelectedIndex > 0 Then
            fileCreateConfig = fileCreateConfig & "floppy1=disks/" & fFixString(cboDF1.Text) & vbCrLf
            intNumFloppies = 2
        Else
            fileCreateConfig = fileCreateConfig & "floppy1type=-1" & vbCrLf
        End If
        If cboDF2.SelectedIndex > 0 Then
            fileCreateConfig = fileCreateConfig & "floppy2=disks/" & fFixString(cboDF2.Text) & vbCrLf
            intNumFloppies = 3
        Else
            fileCreateConfig = fileCreateConfig & "floppy2type=-1" & vbCrLf
        End If
        If cboDF3.SelectedIndex > 0 Then
            fileCreateConfig = fileCreateConfig & "floppy3=disks/" & fFixString(cboDF3.Text) & vbCrLf
            intNumFloppies = 4
        Else
            fileCreateConfig = fileCreateConfig & "floppy3type=-1" & vbCrLf
        End If
        ' The count is at least 1 even when DF0 is also empty.
        fileCreateConfig = fileCreateConfig & "nr_floppies=" & CStr(intNumFloppies) & vbCrLf

        ' // Floppy Speed
        Select Case cboFloppySpeed.SelectedIndex
            ' Indexes 0 to 4 give speeds 0, 100, 200, 400 and 800, each step doubling after the
            ' first. Other indexes write no floppy_speed line.
            Case 0 : fileCreateConfig = fileCreateConfig & "floppy_speed=0" & vbCrLf
            Case 1 : fileCreateConfig = fileCreateConfig & "floppy_speed=100" & vbCrLf
            Case 2 : fileCreateConfig = fileCreateConfig & "floppy_speed=200" & vbCrLf
            Case 3 : fileCreateConfig = fileCreateConfig & "floppy_speed=400" & vbCrLf
            Case 4 : fileCreateConfig = fileCreateConfig & "floppy_speed=800" & vbCrLf
        End Select

        ' // Sound Output
        Select Case cboSoundOutput.SelectedIndex
            ' Indexes 0 to 3 give the four output modes. Sound bits, filter and both joystick
            ' ports below are fixed values and are not taken from controls.
            Case 0 : fileCreateConfig = fileCreateConfig & "sound_output=normal" & vbCrLf
            Case 1 : fileCreateConfig = fileCreateConfig & "sound_output=exact" & vbCrLf
            Case 2 : fileCreateConfig = fileCreateConfig & "sound_output=interrupts" & vbCrLf
            Case 3 : fileCreateConfig = fileCreateConfig & "sound_output=none" & vbCrLf
        End Select

        ' // Mono or Stereo
        If radMono.Checked Then
            ' Any state other than mono checked, including neither button checked, writes stereo.
            fileCreateConfig = fileCreateConfig & "sound_channels=mono" & vbCrLf
        Else
            fileCreateConfig = fileCreateConfig & "sound_channels=stereo" & vbCrLf
        End If

        ' // Sound Bits
        fileCreateConfig = fileCreateConfig & "sound_bits=8" & vbCrLf

        ' // Frequency
        If trkFrequency.Value = 1 Then
            ' Slider values 1 to 7 map to these sample rates in order, so value 4 writes 22050. A
            ' value outside 1 to 7 writes no frequency line.
            fileCreateConfig = fileCreateConfig & "sound_frequency=5000" & vbCrLf
        ElseIf trkFrequency.Value = 2 Then
            fileCreateConfig = fileCreateConfig & "sound_frequency=11025" & vbCrLf
        ElseIf trkFrequency.Value = 3 Then
            fileCreateConfig = fileCreateConfig & "sound_frequency=15000" & vbCrLf
        ElseIf trkFrequency.Value = 4 Then
            fileCreateConfig = fileCreateConfig & "sound_frequency=22050" & vbCrLf
        ElseIf trkFrequency.Value = 5 Then
            fileCreateConfig = fileCreateConfig & "sound_frequency=32000" & vbCrLf
        ElseIf trkFrequency.Value = 6 Then
            fileCreateConfig = fileCreateConfig & "sound_frequency=44100" & vbCrLf
        ElseIf trkFrequency.Value = 7 Then
            fileCreateConfig = fileCreateConfig & "sound_frequency=48000" & vbCrLf
        End If

        ' // Minimum Sound Buffer
        fileCreateConfig = fileCreateConfig & "sound_min_buff=" & fToBinary(trkMinimumBuffer.Value) * 2048 & vbCrLf

        ' // Maximum Sound Buffer
        fileCreateConfig = fileCreateConfig & "sound_max_buff=" & fToBinary(trkMaximumBuffer.Value) * 2048 & vbCrLf

        ' // Sound Filter
        fileCreateConfig = fileCreateConfig & "sound_filter=off" & vbCrLf

        ' // JoyPort 0
        fileCreateConfig = fileCreateConfig & "joyport0=mouse" & vbCrLf

        ' // JoyPort 1
        fileCreateConfig = fileCreateConfig & "joyport1=kbd2" & vbCrLf

        ' // Extra Config Items that were loaded
        fileCreateConfig = fileCreateConfig & Trim(strExtraConfigItems)

        ' // Return built config to calling code
        fBuildConfig = fileCreateConfig

    End Function

    ''' <summary>
    ''' Doubles a running total that starts at 1 once for each step from 1 up to iValueIn, so it
    ''' returns 2 to the power of iValueIn minus 1. For example, 3 gives 1, 2, 4 and returns 4,
    ''' which the buffer lines multiply by 2048 to get 8192. Inputs of 1 or less return 1.
    ''' </summary>
    Public Function fToBinary(ByVal iValueIn As Integer)

        Dim intCounter As Object
        Dim intTotal As Object

        intTotal = 1
        intCounter = 1
        ' The loop runs iValueIn minus 1 times. The Object locals hold whole numbers, so the
        ' result stays an integer.
        While intCounter < iValueIn
            intTotal = intTotal + intTotal
            intCounter = intCounter + 1
        End While
        fToBinary = intTotal

    End Function

    ''' <summary>
    ''' Counts doublings of a total starting at 1 until it reaches iValueIn, and returns that count
    ''' plus 1. For a power of two this undoes fToBinary: 8 passes 1, 2, 4, 8 and returns 4, and
    ''' fToBinary(4) is 8. A value between powers rounds up, so 5 returns 4 as well, and inputs of 1
    ''' or less return 1.
    ''' </summary>
    Public Function fToInteger(ByVal iValueIn As Integer)

        Dim intTotal As Object
        Dim intCounter As Object

        intTotal = 1
        intCounter = 1
        While intTotal < iValueIn
            intTotal = intTotal + intTotal
            intCounter = intCounter + 1
        End While
        fToInteger = intCounter

    End Function

    ''' <summary>
    ''' Rebuilds the saved-config drop-down from the files in the configs folder under path. The
    ''' list starts with a placeholder entry at index 0, then holds file names stripped of their
    ''' folder. The delete and load handlers treat index 0 as not being a file.
    ''' </summary>
    Public Function fRefreshConfigs()

        ' // This is for starting the emulator with a pre-saved UAERC file and then
        ' // comparing the changes and making the proper saved entries.

        ' // Load up available configs into the drop down combo box
        Dim aryPath
        Dim myFile As Object
        Dim aryConfigs As New ArrayList

        aryConfigs.Add("< Default >")

        ' // Get the file names
        aryPath = IO.Directory.GetFiles(path + "\configs")

        ' The last five characters of each full path are compared in upper case, so .uaerc and
        ' .UAERC both match. Any name that ends in those five letters is accepted, even without a
        ' dot.
        For Each myFile In aryPath

            ' // Add only the files ending with 'uaerc'
            If myFile.ToString.ToUpper.Substring((Len(myFile) - 5), 5) = "UAERC" Then
                ' Cuts off path plus the 9 characters of the configs folder and its slashes. With
                ' path "\UAE", the file "\UAE\configs\game.uaerc" has 23 characters, so it starts
                ' at 13 and takes 23-4-9=10 characters, giving "game.uaerc".
                aryConfigs.Add(myFile.ToString.Substring(Len(path) + 9, Len(myFile) - Len(path) - 9))
            End If
        Next

        ' // Sort the file list items
        aryConfigs.Sort()

        ' // Display them
        Me.cboConfigs.DataSource = aryConfigs
        ' Setting the data source and index here can raise the SelectedIndexChanged handler. With
        ' index 0 that handler only hides Delete and loads nothing.
        Me.cboConfigs.SelectedIndex = 0

        ' // Only if we were deleting a file
        btnDelete.Visible = False

    End Function

    ''' <summary>
    ''' strFileName is relative to path. booAppend = False deletes the file first.
    ''' </summary>
    Public Function fWrite(ByVal strFileName As String, ByVal txtData As Object, ByVal booAppend As Boolean)

        ' Any runtime error in the delete, create, write or close jumps to ErrFWrite. There it is
        ' reported in a message box, and the function returns with no value instead of throwing to
        ' the caller.
        On Error GoTo ErrFWrite

        Dim myStreamWriterNow As IO.StreamWriter

        ' // Delete the file if exisits
        If booAppend = False Then
            ' File.Delete raises no error for a file that is not there, so the first save of a new
            ' name gets through this step. When booAppend is True this step is skipped.
            IO.File.Delete(path + "\" + strFileName)
        End If

        'Creates the file....
        myStreamWriterNow = IO.File.CreateText(path + "\" + strFileName)

        'Output....
        myStreamWriterNow.WriteLine(txtData.ToString)

        'Close the file....
        myStreamWriterNow.Close()

' Both the normal path and the error path leave through this label.
ExitHereFWRITE:
        Exit Function

ErrFWrite:
        ' The title shows the error number and the body shows its description. No value is
        ' returned, so a caller such as btnSave_Click goes on as if the write had worked.
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error: (" & Err.Number & ") ")
        GoTo ExitHereFWRITE

    End Function

    Public Sub Execute(ByVal exeName As String, ByVal cmdLine As String)
        ' Passes the executable name and command line, and zero for every other argument of
        ' CreateProcess.
        CreateProcess(exeName, cmdLine, 0, 0, 0, 0, 0, 0, 0, 0)
    End Sub

#End Region

#Region " Event Handlers "

    ' // SAVE configuration as we found a NEW or DIFFERENT .rc file and
    ' // we want to create it.
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' // Must enter a file name
        If txtFileName.Text = "" Then
            ' With an empty name the handler stops here and writes nothing. Once text is entered,
            ' txtFileName_TextChanged has already made Save visible.
            MsgBox("No file name was given to store your new '.uaerc' configuration file", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If

        ' // Turn off the save button to avoid double clicks
        btnSave.Enabled = False

        ' // Make sure directory path exist
        If Not IO.Directory.Exists(path + "\configs") Then
            ' The configs folder must exist before fWrite calls File.CreateText, which fails when
            ' the folder is missing. The write below passes False, so a file with the same name is
            ' replaced.
            IO.Directory.CreateDirectory(path + "\configs")
        End If

        ' // Write the information to the file
        fWrite("configs\" + txtFileName.Text + ".uaerc", fBuildConfig(), False)

        ' // Update the configuration files that are in the path folder
        ' // Refresh the available '.uaerc' files.
        fRefreshConfigs()

        ' // Display everything once again
        lblConfigs.Visible = True    ' Configs Label
        ' After fRefreshConfigs, the list is back on the placeholder entry, so the file just saved
        ' must be picked again to be loaded.
        cboConfigs.Visible = True    ' Configs Drop-Downbox

        ' // Turn the save button back on
        btnSave.Enabled = True

        ' Save is re-enabled above only after the write and refresh have finished, so a second
        ' click during them is ignored.
        btnHelpConfigs.Visible = True

    End Sub

    ' // DELETE selected configuration
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' Index 0 is the placeholder entry and -1 means nothing is selected. Neither names a file
        ' to delete.
        If cboConfigs.SelectedIndex < 1 Then
            MsgBox("You must first select a Configuration file from the drop-down menu before deleting", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' // Make sure we want to delete
        Dim dialogResult

        ' The file is deleted only on Yes. The list is refreshed whatever the answer, which also
        ' hides Delete again.
        dialogResult = MsgBox("Are you sure you wish to delete '" & fFixString(cboConfigs.Text) & "'?", MsgBoxStyle.YesNo)

        ' // Did they click YES?
        If dialogResult = vbYes Then

            ' // Delete the file
            IO.File.Delete((path & "\configs\") & fFixString(cboConfigs.Text))

        End If

        ' // Refresh the available '.uaerc' files.
        fRefreshConfigs()

    End Sub

    ' // When selecting an item from the configurations drop down...
    Private Sub cboConfigs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboConfigs.SelectedIndexChanged

        ' // If this is a custom configuration then load it up and populate everything
        If cboConfigs.SelectedIndex > 0 Then

            ' Index 0, the placeholder, loads nothing. A saved file is loaded through fLoadConfig
            ' with a path that starts with a backslash and is relative to the program folder.
            fLoadConfig("\configs\" & fFixString(cboConfigs.Text))
            ' Drops the last 6 characters, the length of ".uaerc", so "game.uaerc" becomes "game".
            ' Setting this text also raises txtFileName_TextChanged, which shows Save so the
            ' loaded file can be saved back under the same name.
            txtFileName.Text = Mid(CStr(fFixString(cboConfigs.Text)), 1, Len(fFixString(cboConfigs.Text)) - 6)
            btnDelete.Visible = True

        Else        ' Make sure Delete is not visible

            ' With the placeholder selected, Delete stays hidden because there is no file to
            ' remove.
            btnDelete.Visible = False

        End If

    End Sub

    ' // If there is text written into the File Name Text Box then we will
    ' // remove the hints and make the save button visible
    Private Sub txtFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileName.TextChanged

        ' // Set the Save Button to visible
        If Len(txtFileName.Text) > 0 Then
            ' Save is shown for any non-empty text, including text made only of spaces.
            btnSave.Visible = True
        Else
            btnSave.Visible = False
        End If

    End Sub

#Region " HELP Eventhandlers "
    ''' <summary>
    ''' Each help handler builds a fixed text and shows it in an information message box with its
    ''' own title. None of them reads or changes any form state.
    ''' </summary>
    Private Sub btnHelpConfigs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpConfigs.Click

        Dim strHelp

        strHelp = "To load a pre-saved '.uaerc' configuration file, simply select its name from the drop-down menu."
        strHelp = strHelp & vbCrLf & vbCrLf
        strHelp = strHelp & "Delete:" & vbCrLf
        strHelp = strHelp & "To delete a pre-saved '.uaerc' file, select it from the drop-down menu and click 'Delete'."

        MsgBox(strHelp, MsgBoxStyle.Information, "Configuration File")

    End Sub

    ''' <summary>
    ''' The overwrite described here matches btnSave_Click, which calls fWrite with booAppend False
    ''' so the old file is deleted first.
    ''' </summary>
    Private Sub btnHelpSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpSave.Click

        Dim strHelp

        strHelp = "Type in the name that you wish to save your current configurations as and click 'Save'.  If you save with the same name of an existing configuration it will be overwritten."

        MsgBox(strHelp, MsgBoxStyle.Information, "Save Configuration File As")

    End Sub

    Private Sub btnHelpSoundOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpSoundOutput.Click

        Dim strHelp

        strHelp = "Select how closely the emulator will reproduce the sound of the Amiga.  The more accurate the sound the slower the emulation.  Selecting 'No Sound' improves the emulation speed."

        MsgBox(strHelp, MsgBoxStyle.Information, "Sound Output")

    End Sub

    Private Sub btnHelpStereo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpStereo.Click

        Dim strHelp

        strHelp = "Select the type of sound output the emulator should reproduce.  Mono is for single audio channel while Stereo is for two channel audio and is slower."

        MsgBox(strHelp, MsgBoxStyle.Information, "Sound Channel")

    End Sub

    Private Sub btnHelpFrequency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpFrequency.Click

        Dim strHelp

        strHelp = "Frequency is the number of events that take place in a unit of time.  When related to sound, the higher the frequency the harder the hardware has to work to reproduce it.  The lower the frequency the more muffled the sound is but the emulator will run faster."

        MsgBox(strHelp, MsgBoxStyle.Information, "Sound Frequency")

    End Sub

    Private Sub btnHelpMinBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpMinBuffer.Click

        Dim strHelp

        strHelp = "Select the minimum amount of memory used to buffer audio.  As you increase this item you also increase the amount of delay before hearing the played audio."

        MsgBox(strHelp, MsgBoxStyle.Information, "Min Sound Buffer")

    End Sub

    Private Sub btnHelpMaxBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpMaxBuffer.Click

        Dim strHelp

        strHelp = "Select the maximum amount of memory used to buffer audio."

        MsgBox(strHelp, MsgBoxStyle.Information, "Max Sound Buffer")

    End Sub

    Private Sub btnHelpProcessor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpProcessor.Click

        Dim strHelp

        strHelp = "Select which CPU chip the emulator should emulate.  More advanced chips such as the 68020 with 68881 math co-processor will run slower but can handle more memory."

        MsgBox(strHelp, MsgBoxStyle.Information, "Processor")

    End Sub

    Private Sub btnHelpChipset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpChipset.Click

        Dim strHelp

        strHelp = "Select which revision of the Amiga custom graphic chipset you wish the emulator to run.  Some games may require specific graphic chipsets such as AGA (Advanced Graphics Architecture) to operate correctly."

        MsgBox(strHelp, MsgBoxStyle.Information, "Graphics Chipset")

    End Sub

    Private Sub btnHelpKickstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpKickstart.Click

        Dim strHelp

        ' The roms folder named here matches the "roms/" prefix that fBuildConfig puts in front of
        ' the selected Kickstart file.
        strHelp = "ROM files contain core operating system routines used by the Amiga computers.  These are copyrighted material and need to be placed within the folder named 'roms'."

        MsgBox(strHelp, MsgBoxStyle.Information, "Kickstart ROM File")

    End Sub

    Private Sub btnHelpSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpSpeed.Click

        Dim strHelp

        ' The far-right Real and Max stops described here are the slider values 21 and 22 that
        ' fBuildConfig turns into the words real and max.
        strHelp = "Select whether the emulator should favor the processor (left) or the custom chipset (right) during emulation.  You can also slide towards the far right for 'Real' for real Amiga 500 speed emulation and 'Max' for maximum possible speed while maintaining chipset timing."

        MsgBox(strHelp, MsgBoxStyle.Information, "CPU/Chipset Speed Relation")

    End Sub

    Private Sub btnHelpCpuCompatible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpCpuCompatible.Click

        Dim strHelp

        strHelp = "Selecting this will emulate the 68000's prefetch registers.  This is more compatible but slower to emulate."

        MsgBox(strHelp, MsgBoxStyle.Information, "CPU Compatible")

    End Sub

    Private Sub btnHelpFastCopper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpFastCopper.Click

        Dim strHelp

        strHelp = "Selecting this is faster at run time but results in a less compatible copper emulation.  Try this option first and unselect it if your software behaves badly."

        MsgBox(strHelp, MsgBoxStyle.Information, "Fast Copper")

    End Sub

    Private Sub btnHelpScreenMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpScreenMode.Click

        Dim strHelp

        ' The two resolutions described here match the two branches of cboWidth in fBuildConfig:
        ' index 0 for 320x240 and any other index for 640x480.
        strHelp = "Simply select which screen resolution you are currently running with.  Most Pocket PC's of today run at 320x240 resolution and should be your default mode.  However, newer Pocket PC's are 640x480 compatible and can run in 'True VGA mode' using a program such as 'SE_VGA'.  Select this option when running in this higher screen mode."

        MsgBox(strHelp, MsgBoxStyle.Information, "Screen Mode")

    End Sub

    Private Sub btnHelpSkipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpSkipping.Click

        Dim strHelp

        strHelp = "Select the amount of frames that the emulator should 'skip' or not draw.  Selecting a higher frame skip will result in faster operation but will increase the amount of jumping that takes place on screen."

        MsgBox(strHelp, MsgBoxStyle.Information, "Frame Skipping")

    End Sub

    Private Sub btnHelpFullScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpFullScreen.Click

        Dim strHelp

        strHelp = "Selecting this option will open the emulator utilizing the full screen of your Pocket PC.  Unselecting this option will open your emulator in a 'window' with the benefit being that you can access the keyboard.  People with Windows Mobile 2003SE can switch into landscape mode and be able to operate most Amiga software that requires keyboard entry."

        MsgBox(strHelp, MsgBoxStyle.Information, "Full Screen Mode")

    End Sub

    Private Sub btnHelpFastBlitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpFastBlitter.Click

        Dim strHelp

        strHelp = "Select this option for faster blitter emulation at the penalty of lesser compatibility.  Try this option checked first and turn it off if the software you are running seems to behave badly."

        MsgBox(strHelp, MsgBoxStyle.Information, "Fast Blitter")

    End Sub

    Private Sub btnHelpNTSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpNTSC.Click

        Dim strHelp

        strHelp = "NTSC is a sync standard used in the United States and Japan.  It has less lines of resolution but a higher refresh rate.  PAL is a sync standard used in most European countries and has a higher resolution but lower refresh rate.  Some software might not work correctly in one mode or the other."

        MsgBox(strHelp, MsgBoxStyle.Information, "NTSC Mode")

    End Sub

    Private Sub btnHelpDF0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpDF0.Click

        Dim strHelp

        ' The disks folder named here matches the "disks/" prefix that fBuildConfig puts in front
        ' of each selected floppy file.
        strHelp = "Select which disk should be in the DF0: drive when the emulator starts up.  To add disks to the list simply copy any Amiga Disk Files (.adf) files to the 'disks' subfolder of where the emulator is installed."

        MsgBox(strHelp, MsgBoxStyle.Information, "Floppy DF0:")

    End Sub

    Private Sub btnHelpDF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpDF1.Click

        Dim strHelp

        strHelp = "Select which disk should be in the DF1: drive when the emulator starts up."

        MsgBox(strHelp, MsgBoxStyle.Information, "Floppy DF1:")

    End Sub

    Private Sub btnHelpDF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpDF2.Click

        Dim strHelp

        strHelp = "Select which disk should be in the DF2: drive when the emulator starts up."

        MsgBox(strHelp, MsgBoxStyle.Information, "Floppy DF2:")

    End Sub

    Private Sub btnHelpDF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpDF3.Click

        Dim strHelp

        strHelp = "Select which disk should be in the DF3: drive when the emulator starts up."

        MsgBox(strHelp, MsgBoxStyle.Information, "Floppy DF3:")

    End Sub

    Private Sub btnHelpFloppySpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpFloppySpeed.Click

        Dim strHelp

        strHelp = "Select how fast the emulation of the floppy disk drive should operate.  Some floppy disks might not behave properly at higher speeds."

        MsgBox(strHelp, MsgBoxStyle.Information, "Floppy Speed")

    End Sub

    Private Sub btnHelpHardFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpHardFile.Click

        Dim strHelp

        ' The hdd folder named here matches the "hdd/" prefix that fBuildConfig writes on the
        ' hardfile line.
        strHelp = "Select which hard-drive (file based) the emulator should mount and boot from.  To add a hard-drive file simply copy any Amiga Hard Drive Files '.hdf' that were created on your desktop computer via 'WinUAE' to the 'hdd' subfolder of where the UAE emulator is installed."

        MsgBox(strHelp, MsgBoxStyle.Information, "Hard Drive (File Based)")

    End Sub

    Private Sub btnHelpHardDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpHardDirectory.Click

        Dim strHelp

        ' The folder name picked here is written by fBuildConfig both inside the volume name and
        ' as the path of the filesystem line.
        strHelp = "Select which hard-drive (directory based) the emulator should mount and boot from.  To add a hard-drive directory simply create a sub-folder from wherever you installed the UAE emulator such as 'Johns HD'.  Select this folder name from the drop-down menu and the emulator will treat this folder as an actual hard-drive."

        MsgBox(strHelp, MsgBoxStyle.Information, "Hard Drive (Directory Based)")

    End Sub

    Private Sub btnHelpChipMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpChipMemory.Click

        Dim strHelp

        strHelp = "This allows you to select how much 'chip memory' is available to the custom chipset of the Amiga."

        MsgBox(strHelp, MsgBoxStyle.Information, "Chip Memory")

    End Sub

    Private Sub btnHelpFastMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpFastMemory.Click

        Dim strHelp

        strHelp = "This allows you to select how much 'fast memory' is available to the Amiga emulator."

        MsgBox(strHelp, MsgBoxStyle.Information, "Fast Memory")

    End Sub

    Private Sub btnHelpZ3Memory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpZ3Memory.Click

        Dim strHelp

        ' Nothing in fBuildConfig checks the processor against this memory, so the Z3 value is
        ' written whatever CPU is chosen.
        strHelp = "This allows you to select how much 'Zoro 3 memory' is available to the Amiga emulator.  You must be running a 68020 processor or higher to utilize this option."

        MsgBox(strHelp, MsgBoxStyle.Information, "Zoro 3 Memory")

    End Sub

    Private Sub btnHelpBogoMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpBogoMemory.Click

        Dim strHelp

        strHelp = "This allows you to select how much 'bogo/slow memory' is available to the Amiga emulator."

        MsgBox(strHelp, MsgBoxStyle.Information, "Bogo Memory")

    End Sub
#End Region

#End Region

End Class
