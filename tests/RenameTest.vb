''' <summary>
''' Tests the rename flow end to end: Rename starts a timer before clicking the Rename button,
''' because ShowDialog blocks until the dialog closes, so the answer callback runs from a tick
''' inside the dialog's modal loop. Exceptions from the callback are stored, the dialog is closed,
''' and the exception is rethrown after the click returns.
''' </summary>
Public Class RenameTest

    <Fact>
    Public Sub RenamesTheBackupFromTheMainWindow()
        Dim main = Global.WindowsApplication1.My.MyProject.Forms.Form1
        main.Show()
        Dim current = main.NameLabel.Text

        Dim dialog = Rename(main, Sub(shown)
                                      Assert.Equal(current, shown.TextBox1.SelectedText)
                                      shown.TextBox1.Text = "Monday"
                                      shown.OK_Button.PerformClick()
                                  End Sub)
        Assert.Equal("Monday", dialog.Result)
        Assert.Equal("Monday", main.NameLabel.Text)

        ' The second rename expects "Monday" preselected, so the main window must pass its updated
        ' label to the dialog.
        dialog = Rename(main, Sub(shown)
                                  Assert.Equal("Monday", shown.TextBox1.SelectedText)
                                  shown.TextBox1.Text = "Tuesday"
                                  shown.Cancel_Button.PerformClick()
                              End Sub)
        Assert.Null(dialog.Result)
        Assert.Equal("Monday", main.NameLabel.Text)
        main.Close()
    End Sub

    ''' <summary>
    ''' Clicks the main window's Rename button and hands the dialog it opens to answer once shown.
    ''' </summary>
    Private Shared Function Rename(main As WindowsApplication1.Form1, answer As Action(Of WindowsApplication1.RnmDialog)) As WindowsApplication1.RnmDialog
        Dim dialog As WindowsApplication1.RnmDialog = Nothing
        Dim failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    dialog = Application.OpenForms.OfType(Of WindowsApplication1.RnmDialog)().FirstOrDefault()
                    ' A tick can fire before the dialog appears; returning lets the timer poll
                    ' again 200 ms later.
                    If dialog Is Nothing OrElse Not dialog.Visible Then Return
                    ' Stopping first makes the answer run once even if it outlasts an interval.
                    timer.Stop()
                    Try
                        answer(dialog)
                    Catch ex As Exception
                        failure = ex
                        ' Closing ends ShowDialog so the click returns; otherwise the test would
                        ' hang.
                        dialog.Close()
                    End Try
                End Sub
            timer.Start()
            main.RenameButton.PerformClick()
        End Using
        If failure IsNot Nothing Then Throw failure
        Return dialog
    End Function
End Class
