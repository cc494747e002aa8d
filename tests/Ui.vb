''' <summary>
''' Each test gets a shown MainForm and a folder of its own for the files it picks, and drives the
''' form as a user would: menu items and buttons clicked, dialogs answered from a timer.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly form As New MainForm
    Protected ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Protected Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Under Mono the tray icon outlives the form, and its finalizer fails at the end of the run.
        form.NotifyIcon1.Dispose()
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Pumps the message queue until done holds, for at most ten seconds.</summary>
    Protected Shared Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim giveUp As Date = Date.Now.AddSeconds(10)
        Do Until done()
            If Date.Now > giveUp Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    Protected Shared Function Find(Of T As Control)(ByVal root As Control) As List(Of T)
        Dim found As List(Of T) = root.Controls.OfType(Of T)().ToList()
        For Each child As Control In root.Controls
            found.AddRange(Find(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>
    ''' Answers the next dialog or message box that shows a button named button: types fileName,
    ''' if given, into its empty file name box, then clicks the button. Call it before the click
    ''' that opens the dialog; the list gets the title of each dialog answered.
    ''' </summary>
    Protected Shared Function Answer(ByVal button As String, Optional ByVal fileName As String = Nothing) As List(Of String)
        Dim answered As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    Dim target As Button = Find(Of Button)(dialog).FirstOrDefault(Function(b) b.Visible AndAlso b.Text.Replace("&", "") = button)
                    If dialog.Visible AndAlso target IsNot Nothing Then
                        timer.Stop()
                        If fileName IsNot Nothing Then Find(Of ComboBox)(dialog).First(Function(c) c.Text = "").Text = fileName
                        answered.Add(dialog.Text)
                        target.PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Return answered
    End Function

End Class
