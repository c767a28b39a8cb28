Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub Start_ListsTheEmulatorFolderAndLoadsUaerc()
        Using form = EmulatorFolder.Open()
            ' Kickstart names are listed in upper case with no blank entry, while the key, floppy
            ' and hard file lists start with a blank entry, and all four floppy lists hold the
            ' same items.
            Assert.Equal({"KICK13.ROM", "KICK31.ROM"}, Items(form.cboKickstart))
            Assert.Equal({"", "rom.key"}, Items(form.cboKickstartKEY))
            Assert.Equal({"", "game.adf", "work.adf"}, Items(form.cboDF0))
            Assert.Equal(Items(form.cboDF0), Items(form.cboDF3))
            Assert.Equal({"", "sys.hdf"}, Items(form.cboHardFile))
            ' Hard directory choices start with a blank entry and include the Johns HD folder laid
            ' by Open.
            Assert.Equal("", Items(form.cboHardDirectory)(0))
            Assert.Contains("Johns HD", Items(form.cboHardDirectory))

            ' Every value below comes from StartUaerc: aga selects chipset index 4, cpu_speed=max
            ' moves trkSpeed to 22, floppy_speed=400 selects index 3, 44100 Hz is frequency step
            ' 6, and buffers of 4096 and 32768 bytes are steps 2 and 5, at 1024 times 2 to the
            ' step.
            Assert.Equal("68020", form.cboProcessor.Text)
            Assert.Equal(4, form.cboChipset.SelectedIndex)
            Assert.Equal("KICK31.ROM", form.cboKickstart.Text)
            Assert.Equal("rom.key", form.cboKickstartKEY.Text)
            Assert.Equal(22, form.trkSpeed.Value)
            Assert.Equal(3, form.trkChipMemory.Value)
            Assert.Equal("work.adf", form.cboDF0.Text)
            ' StartUaerc names no floppy1, so DF1 stays on the blank entry.
            Assert.Equal(0, form.cboDF1.SelectedIndex)
            Assert.Equal(3, form.cboFloppySpeed.SelectedIndex)
            Assert.True(form.radStereo.Checked)
            Assert.Equal(6, form.trkFrequency.Value)
            Assert.Equal(2, form.trkMinimumBuffer.Value)
            Assert.Equal(5, form.trkMaximumBuffer.Value)
            Assert.Equal("sys.hdf", form.cboHardFile.Text)
            Assert.Equal("Johns HD", form.cboHardDirectory.Text)
            ' gfx_width=640 selects index 1 of cboWidth.
            Assert.Equal(1, form.cboWidth.SelectedIndex)
            Assert.True(form.chkNTSC.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SliderLabels_FollowTheSliders()
        Using form = EmulatorFolder.Open()
            ' Each label must change as soon as its slider's Value is set in code, with no user
            ' input.
            form.trkChipMemory.Value = 4
            Assert.Equal("Chip Memory: (2048 kilobytes)", form.lblChipMemory.Text)
            form.trkBogoMemory.Value = 2
            Assert.Equal("Bogo Memory: (512 kilobytes)", form.lblBogoMemory.Text)
            form.trkFastMemory.Value = 3
            Assert.Equal("Fast Memory: (3 megabytes)", form.lblFastMemory.Text)
            form.trkZ3Memory.Value = 5
            Assert.Equal("Zoro III Memory: (5 megabytes)", form.lblZ3Memory.Text)
            form.trkFrameSkip.Value = 7
            Assert.Equal("Frame Skipping: (7 frames)", form.lblFrameSkipping.Text)

            form.trkMinimumBuffer.Value = 3
            Assert.Equal("Min Sound Buffer: (8192 bytes)", form.lblMinimumBuffer.Text)
            form.trkMaximumBuffer.Value = 1
            Assert.Equal("Max Sound Buffer: (2048 bytes)", form.lblMaximumBuffer.Text)
            form.trkFrequency.Value = 1
            ' Frequency step 1 gets a named special text, while step 7 shows 48,000 Hz with a
            ' thousands separator.
            Assert.Equal("Sound Frequency: 5kHz non-standard", form.lblFrequency.Text)
            form.trkFrequency.Value = 7
            Assert.Equal("Sound Frequency: (48,000 Hz)", form.lblFrequency.Text)

            ' Steps up to 20 show the number itself, while 21 and 22 show REAL and MAX, which
            ' match cpu_speed=real and max in the built configuration.
            form.trkSpeed.Value = 20
            Assert.Equal("CPU/Chip (20)", form.lblSpeed.Text)
            form.trkSpeed.Value = 21
            Assert.Equal("CPU/Chip (REAL)", form.lblSpeed.Text)
            form.trkSpeed.Value = 22
            Assert.Equal("CPU/Chip (MAX)", form.lblSpeed.Text)
        End Using
    End Sub

End Class
