''' <summary>
''' Handles the OK button's click by closing this window.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
