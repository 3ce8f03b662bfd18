Partial Public Class frmEditor
    Inherits Form

    Private Sub frmEditor_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The tools reach the main window and its active document through this global.
        g_frmMainForm = Me
    End Sub

#Region "Documents"

    ''' <summary>
    ''' Opens a new, numbered, untitled document as the active MDI child.
    ''' </summary>
    Public Sub Document_New()
        Dim ChildForm As New frmDocument

        m_ChildFormNumber += 1
        ChildForm.MdiParent = Me
        ChildForm.Text = "Untitled " & m_ChildFormNumber
        ChildForm.Show()
        ChildForm.Activate()
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        Document_New()
    End Sub

#End Region

End Class
