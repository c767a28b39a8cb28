Imports System.IO
Imports Xunit

''' <summary>
''' Each test opens a freshly laid emulator folder, so configurations saved by one test are gone
''' before the next one starts.
''' </summary>
Public Class ConfigurationTests

    <Fact>
    Public Sub SavedConfigurations_LoadBackWhenChosen()
        ' Two configurations are saved with opposite settings, then each is chosen from cboConfigs
        ' in turn, so every setting must come back from the saved file rather than from what is
        ' left on screen.
        Using form = EmulatorFolder.Open()
            form.cboDF0.SelectedIndex = 1
            form.cboHardDirectory.SelectedIndex = form.cboHardDirectory.Items.IndexOf("Johns HD")
            form.trkSpeed.Value = 22
            form.trkMinimumBuffer.Value = 2
            form.trkMaximumBuffer.Value = 6
            form.chkNTSC.Checked = True
            form.txtFileName.Text = "alpha"
            form.btnSave.PerformClick()

            form.cboDF0.SelectedIndex = 0
            form.cboHardDirectory.SelectedIndex = 0
            form.trkSpeed.Value = 5
            form.trkMinimumBuffer.Value = 3
            form.trkMaximumBuffer.Value = 3
            form.chkNTSC.Checked = False
            form.txtFileName.Text = "beta"
            form.btnSave.PerformClick()

            ' After both saves the list holds "< Default >" and then both names with .uaerc added,
            ' and btnDelete stays hidden until a saved entry is chosen.
            Assert.Equal({"< Default >", "alpha.uaerc", "beta.uaerc"}, Items(form.cboConfigs))
            Assert.False(form.btnDelete.Visible)

            form.cboConfigs.SelectedIndex = 1
            ' Index 1 of cboDF0 was game.adf, because index 0 is the blank entry.
            Assert.Equal("game.adf", form.cboDF0.Text)
            Assert.Equal("Johns HD", form.cboHardDirectory.Text)
            Assert.Equal(22, form.trkSpeed.Value)
            Assert.Equal(2, form.trkMinimumBuffer.Value)
            Assert.Equal(6, form.trkMaximumBuffer.Value)
            Assert.True(form.chkNTSC.Checked)
            Assert.Equal("alpha", form.txtFileName.Text)
            Assert.True(form.btnDelete.Visible)

            ' beta was saved with the blank entries at index 0, and choosing it must put them back
            ' at index 0 instead of keeping alpha's choices.
            form.cboConfigs.SelectedIndex = 2
            Assert.Equal(0, form.cboDF0.SelectedIndex)
            Assert.Equal(0, form.cboHardDirectory.SelectedIndex)
            Assert.Equal(5, form.trkSpeed.Value)
            Assert.Equal(3, form.trkMinimumBuffer.Value)
            Assert.Equal(3, form.trkMaximumBuffer.Value)
            Assert.False(form.chkNTSC.Checked)
            Assert.Equal("beta", form.txtFileName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadConfig_KeepsLinesAfterJoyport1_StopsAtABlankLine_AndSkipsBadValues()
        Using form = EmulatorFolder.Open()
            ' cpu_speed=fast and chipmem_size=9 are values the form must not take, and the blank
            ' line ends the reading, so the chipset=aga after it must not apply.
            File.WriteAllText(Path.Combine(Folder, "configs", "rules.uaerc"),
                "cpu_type=68010" & vbCrLf & "unknown_before=1" & vbCrLf & "cpu_speed=fast" & vbCrLf & "chipmem_size=9" & vbCrLf &
                "joyport1=kbd2" & vbCrLf & "unknown_after=2" & vbCrLf & "gfx_filter=on" & vbCrLf & vbCrLf & "chipset=aga" & vbCrLf)
            form.fLoadConfig("\configs\rules.uaerc")

            Assert.Equal("68010", form.cboProcessor.Text)
            ' 8 and 4 differ from the 22 and 3 that .uaerc set at startup, so the bad values are
            ' neither applied nor left at the earlier values.
            Assert.Equal(8, form.trkSpeed.Value)
            Assert.Equal(4, form.trkChipMemory.Value)
            ' Index 0 instead of the 4 that aga selects at startup shows that chipset=aga was
            ' never read.
            Assert.Equal(0, form.cboChipset.SelectedIndex)
            Dim config = CStr(form.fBuildConfig())
            ' The lines from joyport1 up to the blank line come back unchanged in the built text,
            ' while the unknown key before joyport1 is dropped.
            Assert.Contains("joyport1=kbd2" & vbCrLf & "unknown_after=2" & vbCrLf & "gfx_filter=on" & vbCrLf, config)
            Assert.DoesNotContain("unknown_before", config)
        End Using
    End Sub

End Class
