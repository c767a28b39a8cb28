Imports System.IO
Imports System.Threading
Imports Xunit

Public Class LaunchTests

    <Fact>
    Public Sub Launch_WritesWholeNamesStartsUaeAndStaysOpenWithThePin()
        Using form = EmulatorFolder.Open()
            ' Index 0 of cboKickstart is KICK13.ROM because that list has no blank entry, and the
            ' written line keeps the listed upper-case name even though the file on disk is lower
            ' case.
            form.cboKickstart.SelectedIndex = 0
            form.cboDF0.SelectedIndex = 1
            form.cboDF1.SelectedIndex = 2
            form.cboHardFile.SelectedIndex = 1
            form.cboHardDirectory.SelectedIndex = form.cboHardDirectory.Items.IndexOf("Johns HD")
            ' The pin is toggled before starting, and the asserts at the end expect btnStart to
            ' still be enabled and the form to remain undisposed after the launch.
            EmulatorFolder.Click(form.picPushPin)
            form.btnStart.PerformClick()

            ' Each chosen entry must be written into .uaerc with its folder prefix, so index 1 of
            ' cboDF0 becomes floppy0=disks/game.adf.
            Dim uaerc = File.ReadAllText(Path.Combine(Folder, ".uaerc"))
            For Each line In {"kickstart_rom_file=roms/KICK13.ROM", "floppy0=disks/game.adf", "floppy1=disks/work.adf",
                              "hardfile=rw,32,1,2,512,hdd/sys.hdf", "filesystem=rw,HDD_Johns HD:Johns HD"}
                Assert.Contains(line & vbCrLf, uaerc)
            Next

            Dim log = Path.Combine(Folder, "uae.log")
            ' Polls up to 100 times at 100 ms, about ten seconds, until the log exists and
            ' mentions filesystem; if no log appears, reading it below fails the test.
            For wait = 1 To 100
                If File.Exists(log) AndAlso File.ReadAllText(log).Contains("filesystem") Then Exit For
                Thread.Sleep(100)
            Next
            ' Every file named in .uaerc must be reported as found, in this fixed order.
            Assert.Equal({"kickstart_rom_file: roms/KICK13.ROM (found)", "kickstart_key_file: keys/rom.key (found)",
                          "hardfile: hdd/sys.hdf (found)", "filesystem: Johns HD (found)",
                          "floppy0: disks/game.adf (found)", "floppy1: disks/work.adf (found)"}, File.ReadAllLines(log))
            Assert.True(form.btnStart.Enabled)
            Assert.False(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub BuildConfig_FloppyDrivesSpeedAndSoundBuffers()
        Using form = EmulatorFolder.Open()
            ' Blank drives are written as floppyNtype=-1, and nr_floppies counts up to the highest
            ' filled drive: with DF2 filled it is 3 even though DF0 and DF1 are blank, and with
            ' only DF0 filled it is 1.
            form.cboDF0.SelectedIndex = 0
            form.cboDF2.SelectedIndex = 1
            ' Slider step 21 writes cpu_speed=real and 22 writes max, and buffer step v gives 1024
            ' times 2 to the v bytes, so step 1 is 2048 and step 6 is 65536.
            form.trkSpeed.Value = 21
            form.trkMinimumBuffer.Value = 1
            form.trkMaximumBuffer.Value = 6
            Dim config = CStr(form.fBuildConfig())
            For Each line In {"floppy0type=-1", "floppy1type=-1", "floppy2=disks/game.adf", "floppy3type=-1", "nr_floppies=3",
                              "cpu_speed=real", "sound_min_buff=2048", "sound_max_buff=65536"}
                Assert.Contains(line & vbCrLf, config)
            Next

            form.cboDF0.SelectedIndex = 1
            form.cboDF2.SelectedIndex = 0
            form.trkSpeed.Value = 22
            config = CStr(form.fBuildConfig())
            For Each line In {"floppy0=disks/game.adf", "floppy2type=-1", "nr_floppies=1", "cpu_speed=max"}
                Assert.Contains(line & vbCrLf, config)
            Next
        End Using
    End Sub

End Class
