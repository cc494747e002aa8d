''' <summary>
''' Covers MainForm's own behaviour: the start-up hand-off from the splash, the about box, the quit
''' prompt, the link menu items and the library entry point. Dialogs are answered through Answer,
''' and slower effects are awaited with WaitFor.
''' </summary>
Public Class MainFormTests
    Inherits FormTest

    <Fact>
    Public Sub StartHandsTheSplashOverToTheMainForm()
        Dim app As New Global.OF_Changer_2012.My.MyApplication
        ' OnCreateMainForm and MainForm are not public on the application object, so reflection
        ' builds and fetches the startup form, which must be the splash.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim splash As Form = app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        splash.Show()
        ' The fixture's own form is already visible, so the search skips it to find the one the
        ' splash shows.
        Dim shown As Func(Of MainForm) = Function() Application.OpenForms.OfType(Of MainForm)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)

        Assert.IsType(Of SplashScreen)(splash)
        Assert.True(WaitFor(Function() shown() IsNot Nothing))
        Assert.False(splash.Visible)
        Assert.False(shown().DT0Fimg.Enabled)
        Assert.False(shown().EDITbin.Enabled)
        Assert.Equal("DataPack v1.00", shown().lbl_Statusver.Text)
        shown().Dispose()
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub AboutBoxOpensAndOkClosesIt()
        form.AboutOFChanger12ToolStripMenuItem.PerformClick()
        Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().Single()

        Assert.True(about.Visible)
        Assert.NotEmpty(about.TextBoxDescription.Text)
        Assert.NotNull(about.LogoPictureBox.Image)
        about.OKButton.PerformClick()
        Assert.True(WaitFor(Function() Not Application.OpenForms.OfType(Of AboutBox1)().Any()))
    End Sub

    <Fact>
    Public Sub QuitAnsweredNoKeepsTheWindowOpen()
        ' The menu item and a direct Close must each raise the same prompt. Each answer is queued
        ' before its click, as Answer requires.
        Dim fromMenu As List(Of String) = Answer("No")
        form.ExitToolStripMenuItem.PerformClick()
        Dim fromClosing As List(Of String) = Answer("No")
        form.Close()

        Assert.Equal({"Quit .. ?"}, fromMenu)
        Assert.Equal({"Quit .. ?"}, fromClosing)
        Assert.True(form.Visible)
        Assert.False(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub EachLinkHandsItsAddressToExplorer()
        Dim log As String = Path.Combine(folder, "log")
        ' A shell script named explorer, put first on PATH, logs each address it is given, one
        ' line per call.
        File.WriteAllText(Path.Combine(folder, "explorer"), "#!/bin/sh" & vbLf & "echo ""$@"" >> " & log & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(folder, "explorer")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))

        Dim clicked As Integer = 0
        For Each link As ToolStripMenuItem In {form.WinsarToolStripMenuItem, form.ModdingwayToolStripMenuItem, form.MyFaceBookFanPageToolStripMenuItem}
            link.PerformClick()
            clicked += 1
            Dim expected As Integer = clicked
            ' Each click starts a process that finishes later, so the line count is awaited before
            ' the next click to keep the log in menu order.
            Assert.True(WaitFor(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length = expected))
        Next

        Assert.Equal({"http://www.winsar.ir", "http://www.moddingway.com", "http://fanpage.example/pages/tool-fans"}, File.ReadAllLines(log))
    End Sub

    <Fact>
    Public Sub LibraryCheckRunsAFileThroughBothEntryPoints()
        Dim sample As String = Path.Combine(folder, "EDIT.bin")
        File.WriteAllBytes(sample, New Byte(999) {})

        ' No assertion follows, so the test passes when Main returns without throwing.
        MainForm.Program.Main({sample})
    End Sub

End Class
