''' <summary>
''' Drives MainForm through an EDIT.bin of 3,882,600 bytes, written with the program's own _encrypt
''' so that it reads back as a zeroed buffer with one version byte at 788. Byte 200 maps to "OF -
''' DataPack 2.00", 100 to "OF - DataPack 1.00" and anything else to "Unknown". Saves are checked by
''' running the picked file back through _decrypt.
''' </summary>
Public Class EditBinTests
    Inherits FormTest

    ''' <summary>Makes an EDIT.bin whose plain byte at 788 is version, encrypted as the program reads it.</summary>
    Private Function MakeEditBin(ByVal version As Byte) As String
        Dim picked As String = Path.Combine(folder, "EDIT.bin")
        Dim plain(3882599) As Byte
        plain(788) = version
        ' _encrypt works in place on the buffer, so the same array is then written out.
        MainForm.Program._encrypt(plain, plain.Length)
        File.WriteAllBytes(picked, plain)
        Return picked
    End Function

    Private Sub Open(ByVal picked As String)
        Answer("Open", picked)
        form.EDITbinToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub OpeningVersion2SelectsItAndEnablesOnlyItsGroup()
        Open(MakeEditBin(200))

        Assert.Equal("OF - DataPack 2.00", form.datapackVersion.SelectedItem)
        Assert.Equal("OF - DataPack 2.00", form.lbl_Statusver.Text)
        Assert.True(form.EDITbin.Enabled)
        Assert.False(form.DT0Fimg.Enabled)
    End Sub

    <Theory>
    <InlineData(100, "OF - DataPack 1.00")>
    <InlineData(7, "Unknown")>
    Public Sub OpeningOtherBytes(ByVal version As Byte, ByVal expected As String)
        Open(MakeEditBin(version))

        Assert.Equal(expected, form.datapackVersion.SelectedItem)
    End Sub

    <Fact>
    Public Sub SavingUnknownShowsTheMessageAndWritesNothing()
        Dim picked As String = MakeEditBin(7)
        Dim before As Byte() = File.ReadAllBytes(picked)
        Open(picked)
        ' Saving with "Unknown" selected raises one message box. OK closes it, and the file's
        ' bytes stay as they were.
        Dim answered As List(Of String) = Answer("OK")
        form.btn_EditDone.PerformClick()

        Assert.Single(answered)
        Assert.Equal(before, File.ReadAllBytes(picked))
    End Sub

    <Fact>
    Public Sub SavingVersion1EncryptsTheVersionAndSignatureIntoThePickedFile()
        Dim picked As String = MakeEditBin(200)
        Open(picked)
        ' Index 1 is the version 1 item, which saves 100 at byte 788.
        form.datapackVersion.SelectedIndex = 1
        form.btn_EditDone.PerformClick()

        Dim saved As Byte() = File.ReadAllBytes(picked)
        MainForm.Program._decrypt(saved, saved.Length)
        Assert.Equal(100, saved(788))
        Assert.Equal(339664, BitConverter.ToInt32(saved, 3882576))
        Assert.Equal(5854209415665634184UL, BitConverter.ToUInt64(saved, 3881186))
        Assert.Equal(418596939351UL, BitConverter.ToUInt64(saved, 3881194))
        ' The copy under docs/Temp matches the decrypted bytes, so it holds the plain form of the
        ' save.
        Assert.Equal(saved, File.ReadAllBytes(Application.StartupPath & "/docs/Temp/EDIT.bin"))
    End Sub

End Class
