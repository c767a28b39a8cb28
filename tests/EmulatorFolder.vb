Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lays out an emulator folder where the launcher looks for one, the folder that holds it, and
''' opens the launcher there as Main does. Every file the launcher checks is laid, so no test
''' reaches a message box.
''' </summary>
Module EmulatorFolder

    ''' <summary>
    ''' This is the launcher's own assembly folder, and every test writes into it, which is why test
    ''' parallelization is turned off above.
    ''' </summary>
    Public ReadOnly Folder As String = Path.GetDirectoryName(GetType(frmPocketUAELauncher).Assembly.Location)

    Public Const StartUaerc As String =
        "cpu_type=68020" & vbCrLf & "chipset=aga" & vbCrLf & "kickstart_rom_file=roms/KICK31.ROM" & vbCrLf &
        "kickstart_key_file=keys/rom.key" & vbCrLf & "cpu_speed=max" & vbCrLf & "chipmem_size=3" & vbCrLf &
        "floppy0=disks/work.adf" & vbCrLf & "floppy_speed=400" & vbCrLf & "sound_channels=stereo" & vbCrLf &
        "sound_frequency=44100" & vbCrLf & "sound_min_buff=4096" & vbCrLf & "sound_max_buff=32768" & vbCrLf &
        "hardfile=rw,32,1,2,512,hdd/sys.hdf" & vbCrLf & "filesystem=rw,HDD_Johns HD:Johns HD" & vbCrLf &
        "gfx_width=640" & vbCrLf & "ntsc=true" & vbCrLf

    ''' <summary>
    ''' Each folder is recreated empty so files and saved configurations from an earlier test cannot
    ''' leak in, empty placeholder files are written for the lists to pick up, and .uaerc starts
    ''' from StartUaerc.
    ''' </summary>
    Public Function Open() As frmPocketUAELauncher
        For Each name In {"roms", "disks", "keys", "hdd", "configs", "Johns HD"}
            If Directory.Exists(Path.Combine(Folder, name)) Then Directory.Delete(Path.Combine(Folder, name), True)
            Directory.CreateDirectory(Path.Combine(Folder, name))
        Next
        For Each name In {"roms/kick13.rom", "roms/kick31.rom", "disks/game.adf", "disks/work.adf", "keys/rom.key", "hdd/sys.hdf"}
            File.WriteAllText(Path.Combine(Folder, name), "")
        Next
        File.WriteAllText(Path.Combine(Folder, ".uaerc"), StartUaerc)
        ' Removing uae.log means a test that waits for the log can only see one written after its
        ' own launch.
        File.Delete(Path.Combine(Folder, "uae.log"))
        Dim form As New frmPocketUAELauncher
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Reads a combo's items as strings so they can be compared with an array in one assert.
    ''' </summary>
    Public Function Items(ByVal list As ComboBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(item) CStr(item)).ToArray()
    End Function

    ''' <summary>
    ''' PictureBox has no PerformClick, so the protected Control.OnClick is called through
    ''' reflection to raise Click the way a user's click would.
    ''' </summary>
    Public Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

End Module
