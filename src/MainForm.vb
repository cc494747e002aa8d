' Lets the user pick a disk image or an encrypted binary and copies it into a working folder under
' the application directory. It reads one version byte at a fixed offset and later writes the
' chosen version back to the original path. Each load handler enables one panel and records the
' original path in dt0fold or editold, so the matching save handler knows where to copy the
' finished working file. The binary is decrypted by the native library after copying, and
' re-encrypted only on save after Singnature has patched fixed offsets, so each save handler
' depends on its load having run first.
Imports System.IO
Imports System.Runtime.InteropServices
Public Class MainForm


    Private Fs As New Scripting.FileSystemObject
    ''' <summary>
    ''' Path the image was loaded from; cmdDone_Click overwrites this file with the working copy.
    ''' </summary>
    Private dt0fold As String = ""
    ''' <summary>
    ''' Path the binary was loaded from; btn_EditDone_Click writes the re-encrypted bytes here.
    ''' </summary>
    Private editold As String = ""
    Private DT0F As Boolean = False
    Private EDIT As Boolean = False

    ''' <summary>
    ''' Wrapper around the native library; callers rely on both entry points changing the passed
    ''' buffer in place for the given number of bytes.
    ''' </summary>
    Public Class Program

        <DllImport("decrypt.dll", EntryPoint:="_encrypt", CallingConvention:=CallingConvention.Cdecl)> _
        Public Shared Sub _encrypt(ByVal Buffer() As Byte, ByVal length As Integer)
        End Sub

        <DllImport("decrypt.dll", EntryPoint:="_decrypt", CallingConvention:=CallingConvention.Cdecl)> _
        Public Shared Sub _decrypt(ByVal Buffer() As Byte, ByVal length As Integer)
        End Sub

        ''' <summary>
        ''' Reads the file named by the first argument, runs it through decrypt and then encrypt,
        ''' and keeps no result.
        ''' </summary>
        Public Shared Sub Main(ByVal args() As String)
            Dim sample As Byte() = System.IO.File.ReadAllBytes(args(0))

            _decrypt(sample, sample.Length)

            _encrypt(sample, sample.Length)

        End Sub

    End Class

    ''' <summary>
    ''' Writes a 32-bit value and two 64-bit values into the working binary at fixed offsets,
    ''' little-endian as BinaryWriter writes them; the second 64-bit value starts 8 bytes after the
    ''' first, so the two are contiguous. FileMode.Open needs the working copy to exist already, and
    ''' the caller runs this on the decrypted bytes before encrypting.
    ''' </summary>
    Public Function Singnature()
        Dim binaryWriter As BinaryWriter = New BinaryWriter(File.Open(Application.StartupPath & "\docs\Temp\EDIT.bin", FileMode.Open))

        Dim sign As Int32 = 339664

        binaryWriter.BaseStream.Seek(3882576, SeekOrigin.Begin)
        binaryWriter.Write(sign)
        binaryWriter.BaseStream.Seek(3881186, SeekOrigin.Begin)
        Dim sign2 As UInt64 = 5854209415665634184UL
        binaryWriter.Write(sign2)
        binaryWriter.BaseStream.Seek(3881194, SeekOrigin.Begin)
        Dim sign3 As UInt64 = 418596939351UL
        binaryWriter.Write(sign3)
        binaryWriter.Close()
    End Function

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Closing goes ahead only on Yes; End then stops the whole process at once.
        If MsgBox("Do You Want Really Quit ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Quit .. ?") = MsgBoxResult.Yes Then
            e.Cancel = False
            End
        Else
            e.Cancel = True
        End If

    End Sub




    ''' <summary>
    ''' Picks an image, replaces the working copy with it, and sets ComboVer from the byte at offset
    ''' 39641136.
    ''' </summary>
    Public Function LoadDataDt0f()

        Open.Title = "Open DT0F.img"
        Open.Filter = "dt0f.img | dt0f.img"
        Open.FileName = ""
        Open.ShowDialog()
        Open.DefaultExt = "dt0f.img"

        ' An empty name means the dialog was cancelled, because FileName was cleared before it
        ' opened.
        If Not Open.FileName = "" Then
            EDITbin.Enabled = False
            DT0Fimg.Enabled = True
            DT0F = True
            EDIT = False

            DT0Fimg.Enabled = True

            ' Removes any working copy left from an earlier load before copying the new file in.
            If Fs.FileExists(Application.StartupPath & "\docs\Temp\dt0f.img") Then
                Kill(Application.StartupPath & "\docs\Temp\dt0f.img")
            End If
            dt0fold = Open.FileName
            Fs.CopyFile(Open.FileName, Application.StartupPath & "\docs\Temp\dt0f.img")

            ' A file no longer than the offset has no byte there; one of exactly 39641136 bytes
            ' ends just before it, so it lands here and the image panel is disabled.
            If FileLen(Application.StartupPath & "\docs\Temp\dt0f.img") <= 39641136 Then

                ComboVer.SelectedIndex = 0

                NotifyIcon1.BalloonTipIcon = ToolTipIcon.[Error]
                NotifyIcon1.BalloonTipTitle = "OF Changer 12"
                NotifyIcon1.BalloonTipText = "Invalid DT0F File - Maybe its not from DataPack v2.00 - And Can't Edit In This Tool !"
                NotifyIcon1.ShowBalloonTip(100000)
                DT0Fimg.Enabled = False
            ElseIf FileLen(Application.StartupPath & "\docs\Temp\dt0f.img") >= 39641136 Then

                Dim versionindicat As Byte
                Dim binaryreaderdt0f As New BinaryReader(File.Open(Application.StartupPath & "\docs\Temp\dt0f.img", FileMode.Open))

                Try
                    binaryreaderdt0f.BaseStream.Seek(39641136, SeekOrigin.Begin)
                    versionindicat = binaryreaderdt0f.ReadByte()
                Finally
                    binaryreaderdt0f.Close()
                End Try

                ' 49 maps to index 0 and 50 to index 1; any other byte falls back to index 0, so a
                ' later save writes 49.
                If versionindicat = 49 Then
                    ComboVer.SelectedIndex = 0
                ElseIf versionindicat = 50 Then
                    ComboVer.SelectedIndex = 1
                Else
                    ComboVer.SelectedIndex = 0

                End If
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "OF Changer 12"
                NotifyIcon1.BalloonTipText = "DataPack Infor Loaded Successfullly !"
                NotifyIcon1.ShowBalloonTip(5000)

            End If


        End If
    End Function

    ''' <summary>
    ''' Writes the byte for ComboVer at the offset LoadDataDt0f read, then copies the whole working
    ''' image over the file named in dt0fold.
    ''' </summary>
    Private Sub cmdDone_Click(sender As Object, e As EventArgs) Handles cmdDone.Click

        Dim binarydone As BinaryWriter
        Dim dt0fStream As New FileStream(Application.StartupPath & "\docs\Temp\dt0f.img", FileMode.Open)
        binarydone = New BinaryWriter(dt0fStream)
        dt0fStream.Seek(39641136, SeekOrigin.Begin)
        Dim vernew As Byte = 0

        ' If neither index 0 nor 1 is selected, nothing is written and the byte keeps its old
        ' value.
        If ComboVer.SelectedIndex = 0 Then
            vernew = 49
            binarydone.Write(vernew)
        ElseIf ComboVer.SelectedIndex = 1 Then
            vernew = 50
            binarydone.Write(vernew)
        End If
        binarydone.Close()
        dt0fStream.Close()

        ' The writer and stream are closed first so their bytes are flushed before the file is
        ' read back.
        Dim dt0fBytes() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\docs\Temp\dt0f.img")
        IO.File.WriteAllBytes(dt0fold, dt0fBytes)
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "OF Changer 12"
        NotifyIcon1.BalloonTipText = "Save Successfullly Finished !"
        NotifyIcon1.ShowBalloonTip(10000)

    End Sub

    Private Sub ComboVer_SelectedIndexChanged(sender As Object, e As EventArgs)

        lbl_Statusver.Text = ComboVer.SelectedItem.ToString
    End Sub

    Private Sub DT0FimgToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DT0FimgToolStripMenuItem.Click

        LoadDataDt0f()

    End Sub

    ''' <summary>
    ''' Copies the binary to the working folder, decrypts it there on disk, and maps the byte at
    ''' offset 788 to datapackVersion.
    ''' </summary>
    Private Sub EDITbinToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EDITbinToolStripMenuItem.Click

        Open.Title = "Open Edit.bin"
        Open.Filter = "EDIT.bin|EDIT.bin"
        Open.FileName = ""
        Open.ShowDialog()

        If Not Open.FileName = "" Then

            EDITbin.Enabled = True
            DT0Fimg.Enabled = False

            DT0F = False
            EDIT = True

            If Fs.FileExists(Application.StartupPath & "\docs\Temp\EDIT.bin") Then
                Kill(Application.StartupPath & "\docs\Temp\EDIT.bin")
            End If


            Fs.CopyFile(Open.FileName, Application.StartupPath & "\docs\Temp\EDIT.bin")


            editold = Open.FileName

            Dim binaryeditreader As BinaryReader


            ' Open.FileName now points at the working copy, and btn_EditDone_Click opens this
            ' path, so edits never touch the user's original directly.
            Open.FileName = Application.StartupPath & "\docs\Temp\EDIT.bin"
            Dim editBytes As Byte() = System.IO.File.ReadAllBytes(Open.FileName)

            Program._decrypt(editBytes, editBytes.Length)


            System.IO.File.WriteAllBytes(Open.FileName, editBytes)

            binaryeditreader = New BinaryReader(File.Open(Open.FileName, FileMode.Open))
            Try
                binaryeditreader.BaseStream.Seek(788, SeekOrigin.Begin)

                Dim PV2 As Byte = binaryeditreader.ReadByte

                ' 200 maps to index 2 and 100 to index 1; anything else becomes index 0, which the
                ' save handler refuses.
                If PV2 = 200 Then
                    datapackVersion.SelectedIndex = 2
                ElseIf PV2 = 100 Then
                    datapackVersion.SelectedIndex = 1
                Else
                    datapackVersion.SelectedIndex = 0

                End If
            Finally
                binaryeditreader.Close()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Unlike the closing handler this calls End directly on Yes, so FormClosing and its second
    ''' prompt never run.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click

        If MsgBox("Do You Want Really Quit ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Quit .. ?") = MsgBoxResult.Yes Then
            End
        End If


    End Sub

    Private Sub AboutOFChanger12ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutOFChanger12ToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub WinsarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WinsarToolStripMenuItem.Click
        Shell("explorer http://www.winsar.ir", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub ModdingwayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModdingwayToolStripMenuItem.Click
        Shell("explorer http://www.moddingway.com", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub MyFaceBookFanPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MyFaceBookFanPageToolStripMenuItem.Click
        Shell("explorer  http://fanpage.example/pages/tool-fans", AppWinStyle.MaximizedFocus)

    End Sub

    ''' <summary>
    ''' This handler is the one wired to ComboVer; it and datapackVersion's handler share one label,
    ''' which shows whichever changed last.
    ''' </summary>
    Private Sub ComboVer_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles ComboVer.SelectedIndexChanged
        lbl_Statusver.Text = ComboVer.SelectedItem.ToString
    End Sub

    Private Sub datapackVersion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles datapackVersion.SelectedIndexChanged
        lbl_Statusver.Text = datapackVersion.SelectedItem.ToString
    End Sub

    ''' <summary>
    ''' Reverses the load mapping: index times 100 gives the stored byte, so index 2 writes 200 and
    ''' index 1 writes 100 at offset 788.
    ''' </summary>
    Private Sub btn_EditDone_Click(sender As Object, e As EventArgs) Handles btn_EditDone.Click

        If datapackVersion.SelectedIndex = 0 Then

            MsgBox("Datapack Version Can't Be Unkown For Save !", MsgBoxStyle.Critical)

        Else
            Dim editsaver As New BinaryWriter(System.IO.File.Open(Open.FileName, System.IO.FileMode.Open))
            Dim PV As Byte = datapackVersion.SelectedIndex * 100

            editsaver.Seek(788, SeekOrigin.Begin)

            editsaver.Write(PV)
            editsaver.Close()

            ' The fixed values are patched before the bytes are read back, so they end up inside
            ' the encrypted output.
            Singnature()
            Dim editBytes As Byte() = System.IO.File.ReadAllBytes(Open.FileName)
            Program._encrypt(editBytes, editBytes.Length)

            ' Only the original path gets encrypted bytes; the working copy stays decrypted.
            System.IO.File.WriteAllBytes(editold, editBytes)


            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "OF Changer 12"
            NotifyIcon1.BalloonTipText = " Successfull Of Version Change !"
            NotifyIcon1.ShowBalloonTip(5000)


        End If

    End Sub

End Class
