''' <summary>
''' MDI child of frmEditor holding one document: its text in txtText and its file in DocumentFile.
''' </summary>
Public Class frmDocument

    Public DocumentFile As New pteFile

    Private Sub txtText_TextChanged(sender As Object, e As System.EventArgs) Handles txtText.TextChanged
        DocumentFile.Saved = False
    End Sub

    Private Sub frmDocument_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Unsaved text is offered for saving, also when the program closes.
        If DocumentFile.Saved Or txtText.Text = "" Then Exit Sub

        Select Case MsgBox("Do you want to save the changes to " & Me.Text & "?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
            Case MsgBoxResult.Yes
                e.Cancel = Not g_frmMainForm.Document_Save(Me)
            Case MsgBoxResult.Cancel
                e.Cancel = True
        End Select
    End Sub

End Class
