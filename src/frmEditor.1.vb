Partial Public Class frmEditor
    Inherits Form

    Private Sub frmEditor_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The tools reach the main window and its active document through this global.
        g_frmMainForm = Me
        ' The Administration menu is hidden unless the ShowAdministration setting is on.
        AdminToolStripMenuItem.Visible = My.Settings.ShowAdministration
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

#Region "Tools"

    Private Sub ImportTranscriptionToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ImportTranscriptionToolStripMenuItem.Click, ImportToolStripButton.Click
        Dim frmImport As New frmImportExport

        ' frmImportExport reads its mode from its caption.
        frmImport.Text = "Import transcription"
        frmImport.btnImportExport.Visible = True
        frmImport.Show(Me)
    End Sub

    Private Sub ExportTranscriptionToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ExportTranscriptionToolStripMenuItem.Click, ExportToolStripButton.Click
        Dim frmExport As frmImportExport
        Dim strText As String

        If Me.ActiveMdiChild Is Nothing Then
            MsgBox("There is no document opened to export.", MsgBoxStyle.Information)
            Exit Sub
        End If
        strText = CType(Me.ActiveMdiChild, frmDocument).txtText.Text

        frmExport = New frmImportExport
        frmExport.Text = "Export transcription"
        frmExport.tbxXSAMPA.Text = Unicode2SAMPA(strText)
        ' The HTML boxes keep the bare text in Tag; UpdateHTML shows it with or without the page.
        frmExport.tbxHTMLDecimal.Tag = Unicode2HTML(strText)
        frmExport.tbxHTMLhexadecimal.Tag = Unicode2HexHTML(strText)
        frmExport.tbxBraille.Text = Unicode2Braille(strText)
        frmExport.tbxVB.Text = Unicode2VB(strText)
        frmExport.Show(Me)
    End Sub

    Private Sub WordRhymesToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WordRhymesToolStripMenuItem.Click, WordRhymesToolStripButton.Click
        ' Shown over the main window, not as a child: the tools paste into the active document.
        Dim frmRhyme As New frmRhymes
        frmRhyme.Show(Me)
    End Sub

    Private Sub SoundPatternsToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SoundPatternsToolStripMenuItem.Click, SoundPatternsToolStripButton.Click
        Dim frmPatterns As New frmSoundPatterns
        frmPatterns.Show(Me)
    End Sub

    Private Sub LoadDBToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles LoadDBToolStripMenuItem.Click
        Dim frmAdmin As New frmAdministrator
        frmAdmin.Show(Me)
    End Sub

#End Region

End Class
