Public Class Form1
    ''' <summary>
    ''' The backup's current name, read by RnmDialog when it is shown.
    ''' </summary>
    Public RnmDialogPar As String

    Private Sub RenameButton_Click(sender As System.Object, e As System.EventArgs) Handles RenameButton.Click
        RnmDialogPar = NameLabel.Text
        Using dialog As New RnmDialog
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                NameLabel.Text = dialog.Result
            End If
        End Using
    End Sub
End Class
