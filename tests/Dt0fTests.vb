''' <summary>
''' Drives MainForm through a dt0f.img made by MakeDt0f: a zero-filled file with one version byte at
''' VersionOffset. A byte of 50 selects index 1 and "DataPack v2.00", and any other byte selects
''' index 0. A file that does not reach past the offset is refused with an error balloon. Open
''' queues the dialog answer before clicking the menu item.
''' </summary>
Public Class Dt0fTests
    Inherits FormTest

    Private Const VersionOffset As Long = 39641136

    ''' <summary>Makes a sparse dt0f.img of the given length, with version at VersionOffset if it fits.</summary>
    Private Function MakeDt0f(ByVal length As Long, ByVal version As Byte) As String
        Dim picked As String = Path.Combine(folder, "dt0f.img")
        Using stream As New FileStream(picked, FileMode.Create)
            ' SetLength alone leaves all 40,000,000 bytes zero, so the version byte is the only
            ' non-zero byte the save test must account for.
            stream.SetLength(length)
            If length > VersionOffset Then
                stream.Seek(VersionOffset, SeekOrigin.Begin)
                stream.WriteByte(version)
            End If
        End Using
        Return picked
    End Function

    Private Sub Open(ByVal picked As String)
        Answer("Open", picked)
        form.DT0FimgToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub OpeningVersion2SelectsItAndEnablesItsGroup()
        Open(MakeDt0f(40000000, 50))

        Assert.Equal(1, form.ComboVer.SelectedIndex)
        Assert.Equal("DataPack v2.00", form.lbl_Statusver.Text)
        Assert.True(form.DT0Fimg.Enabled)
        Assert.False(form.EDITbin.Enabled)
        Assert.Equal(ToolTipIcon.Info, form.NotifyIcon1.BalloonTipIcon)
    End Sub

    <Theory>
    <InlineData(49)>
    <InlineData(7)>
    Public Sub OpeningAnyOtherByteSelectsVersion1(ByVal version As Byte)
        ' Opening a version 2 file first moves the selection to 1, so index 0 afterwards shows
        ' that the second open reset it.
        Open(MakeDt0f(40000000, 50))
        Open(MakeDt0f(40000000, version))

        Assert.Equal(0, form.ComboVer.SelectedIndex)
        Assert.True(form.DT0Fimg.Enabled)
    End Sub

    <Fact>
    Public Sub AFileEndingAtTheVersionOffsetIsTooShort()
        ' The length equals the offset, so MakeDt0f skips the write and the version byte lies one
        ' past the end of the file.
        Open(MakeDt0f(VersionOffset, 0))

        Assert.Equal(0, form.ComboVer.SelectedIndex)
        Assert.False(form.DT0Fimg.Enabled)
        Assert.Equal(ToolTipIcon.Error, form.NotifyIcon1.BalloonTipIcon)
    End Sub

    <Fact>
    Public Sub SavingWritesTheChosenVersionIntoThePickedFile()
        Dim picked As String = MakeDt0f(40000000, 49)
        Open(picked)

        For Each index As Integer In {1, 0}
            form.ComboVer.SelectedIndex = index
            Assert.Equal(form.ComboVer.SelectedItem, form.lbl_Statusver.Text)
            form.cmdDone.PerformClick()

            Dim saved As Byte() = File.ReadAllBytes(picked)
            Assert.Equal(40000000, saved.Length)
            ' Index 1 saves 50 and index 0 saves 49. Zeroing that byte and then finding every byte
            ' zero shows nothing else in the file changed.
            Assert.Equal(49 + index, saved(VersionOffset))
            saved(VersionOffset) = 0
            Assert.True(saved.All(Function(b) b = 0))
        Next
    End Sub

    <Fact>
    Public Sub CancellingEitherOpenChangesNothing()
        For Each item As ToolStripMenuItem In {form.DT0FimgToolStripMenuItem, form.EDITbinToolStripMenuItem}
            Dim answered As List(Of String) = Answer("Cancel")
            item.PerformClick()

            ' Only the open dialog was answered, and Cancel leaves both groups disabled and the
            ' default status text.
            Assert.Single(answered)
            Assert.False(form.DT0Fimg.Enabled)
            Assert.False(form.EDITbin.Enabled)
            Assert.Equal("DataPack v1.00", form.lbl_Statusver.Text)
        Next
    End Sub

End Class
