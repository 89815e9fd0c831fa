''' <summary>
''' Modal text prompt: when shown, it fills the box from Form1.RnmDialogPar and selects the text; OK
''' stores the text in Result and returns OK, while Cancel returns Cancel and leaves Result
''' unchanged.
''' </summary>
Public Class RnmDialog
    Public Result As String

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Result = TextBox1.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub RnmDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub RnmDialog_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ' This runs on Shown rather than Load so that Focus acts on a control that is already
        ' visible.
        TextBox1.Text = Form1.RnmDialogPar
        TextBox1.SelectAll()
        TextBox1.Focus()
    End Sub
End Class
