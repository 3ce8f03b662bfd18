Imports System.IO

Partial Public Class frmEditor
    Inherits Form

    Private Sub frmEditor_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The tools reach the main window and its active document through this global.
        g_frmMainForm = Me
        ' The Administration menu is hidden unless the ShowAdministration setting is on.
        AdminToolStripMenuItem.Visible = My.Settings.ShowAdministration

        Fonts_FillComboSize()
        Fonts_FillComboBox()

        IPA_FillPanel()
    End Sub

    ''' <summary>
    ''' The active document, or Nothing when no document is open.
    ''' </summary>
    Private Function ActiveDocument() As frmDocument
        Return TryCast(Me.ActiveMdiChild, frmDocument)
    End Function

#Region "Documents"

    ''' <summary>
    ''' Opens a new, numbered, untitled document as the active MDI child.
    ''' </summary>
    Public Sub Document_New()
        Dim ChildForm As New frmDocument

        m_ChildFormNumber += 1
        ChildForm.MdiParent = Me
        ChildForm.Text = "Untitled " & m_ChildFormNumber
        ChildForm.txtText.Font = New Font(My.Settings.FontName, CSng(cmbFontSize.Text))
        ChildForm.txtText.WordWrap = WordWrapToolStripMenuItem.Checked
        ChildForm.Show()
        ChildForm.Activate()
    End Sub

    ''' <summary>
    ''' Opens a text file, read as UTF-8, in a new document titled with the file name.
    ''' </summary>
    Public Sub Document_Open(ByVal FilePath As String)
        Dim frmDoc As frmDocument

        Document_New()
        frmDoc = ActiveDocument()
        frmDoc.txtText.Text = File.ReadAllText(FilePath, System.Text.Encoding.UTF8)
        frmDoc.txtText.Select(0, 0)
        frmDoc.DocumentFile = New pteFile(Path.GetFileName(FilePath), FilePath, True)
        frmDoc.Text = frmDoc.DocumentFile.FileName
    End Sub

    ''' <summary>
    ''' Saves a document to its file; a document without one goes to Save As. False when the
    ''' user cancels.
    ''' </summary>
    Public Function Document_Save(ByVal Document As frmDocument) As Boolean
        If Document.DocumentFile.FilePath = "" Then
            Return Document_SaveAs(Document)
        End If

        File.WriteAllText(Document.DocumentFile.FilePath, Document.txtText.Text, System.Text.Encoding.UTF8)
        Document.DocumentFile.Saved = True
        Return True
    End Function

    ''' <summary>
    ''' Saves a document under a new name, asked with the Save As dialog when none is given.
    ''' </summary>
    Public Function Document_SaveAs(ByVal Document As frmDocument, Optional ByVal FilePath As String = "") As Boolean
        If FilePath = "" Then
            Dim dlgSave As New SaveFileDialog
            dlgSave.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
            dlgSave.FileName = Document.DocumentFile.FileName
            If dlgSave.ShowDialog(Me) <> DialogResult.OK Then Return False
            FilePath = dlgSave.FileName
        End If

        Document.DocumentFile.FileName = Path.GetFileName(FilePath)
        Document.DocumentFile.FilePath = FilePath
        Document.Text = Document.DocumentFile.FileName
        Return Document_Save(Document)
    End Function

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        Document_New()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Dim dlgOpen As New OpenFileDialog

        dlgOpen.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If dlgOpen.ShowDialog(Me) = DialogResult.OK Then
            Document_Open(dlgOpen.FileName)
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        If ActiveDocument() IsNot Nothing Then Document_Save(ActiveDocument())
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        If ActiveDocument() IsNot Nothing Then Document_SaveAs(ActiveDocument())
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Each document with unsaved text asks in its own FormClosing.
        Me.Close()
    End Sub

#End Region

#Region "IPA symbols"

    ''' <summary>
    ''' Puts the symbols under each header of the two tabs of the left panel. The lists are the
    ''' program's own: the consonants of the rhyme search and the symbols that Unicode2HexHTML
    ''' converts. Combining marks are shown on a dotted circle and inserted alone.
    ''' </summary>
    Private Sub IPA_FillPanel()
        Dim strAlphabetic As String = "ɑ ɐ ɒ æ ɓ ʙ β ɔ ɕ ç ɗ ɖ ð ʤ ə ɘ ɚ ɛ ɜ ɝ ɞ ɟ ʄ ɡ ɠ ɢ ʛ ɦ ɧ ħ ɥ ʜ ɨ ɪ ʝ ɭ ɬ ɫ ɮ ʟ ɱ ɯ ɰ ŋ ɳ ɲ ɴ ø ɵ ɸ θ œ ɶ ʘ ɹ ɺ ɾ ɻ ʀ ʁ ɽ ʂ ʃ ʈ ʧ ʉ ʋ ʊ ʌ ɣ ɤ ʍ χ ʎ ʏ ʑ ʐ ʒ ʔ ʡ ʕ ʢ ǀ ǁ ǂ ǃ"
        Dim strSpacing As String = "ˈ ˌ ː ˑ ʼ ʴ ʰ ʱ ʲ ʷ ˠ ˤ ˞"
        Dim strNonSpacing As String = ChrW(&H325) & " " & ChrW(&H30A) & " " & ChrW(&H324) & " " & ChrW(&H32A) & " " & ChrW(&H32C) & " " & ChrW(&H330) & " " & _
                                      ChrW(&H33A) & " " & ChrW(&H33C) & " " & ChrW(&H33B) & " " & ChrW(&H31A) & " " & ChrW(&H339) & " " & ChrW(&H303) & " " & _
                                      ChrW(&H31C) & " " & ChrW(&H31F) & " " & ChrW(&H320) & " " & ChrW(&H308) & " " & ChrW(&H334) & " " & ChrW(&H33D) & " " & _
                                      ChrW(&H31D) & " " & ChrW(&H329) & " " & ChrW(&H31E) & " " & ChrW(&H32F) & " " & ChrW(&H318) & " " & ChrW(&H319) & " " & _
                                      ChrW(&H306) & " " & ChrW(&H30B) & " " & ChrW(&H301) & " " & ChrW(&H304) & " " & ChrW(&H300) & " " & ChrW(&H30F) & " " & _
                                      ChrW(&H35C) & " " & ChrW(&H361)

        IPA_LayOut(TabPage1, New Label() {lblConsonants, lblVowels, lblDiphthongs, lblStress, lblSyllabic}, _
                   New String() {"p b t d ʧ ʤ k ɡ f v θ ð s z ʃ ʒ m n ŋ h l r w j", _
                                 "iː ɪ e æ ɑː ɒ ɔː ʊ uː ʌ ɜː ə i u", _
                                 "eɪ aɪ ɔɪ əʊ aʊ ɪə eə ʊə", _
                                 "ˈ ˌ", _
                                 ChrW(&H329) & " ."})
        IPA_LayOut(TabPage2, New Label() {lblAlphabetic, lblDiacritics, lblNonSpacing, lblArrows}, _
                   New String() {strAlphabetic, strSpacing, strNonSpacing, "↓ ↑ → ↗ ↘"})
    End Sub

    ''' <summary>
    ''' Lays each header's symbols in rows under it, within the header's width and the page's,
    ''' and moves the headers below down as far as the rows need. Headers that share a line
    ''' (Stress and Syllabic) each get their own column.
    ''' </summary>
    Private Sub IPA_LayOut(ByVal Page As TabPage, ByVal Headers() As Label, ByVal Symbols() As String)
        Dim fntSymbol As New Font(lblConsonants.Font.FontFamily, 11)
        Dim intTop As Integer = Headers(0).Top
        Dim intLineTop As Integer
        Dim intBottom As Integer
        Dim i As Integer = 0
        Dim j As Integer

        Page.AutoScroll = True
        While i < Headers.Length
            intLineTop = Headers(i).Top
            intBottom = intTop
            j = i
            While j < Headers.Length AndAlso Headers(j).Top = intLineTop
                Headers(j).Top = intTop
                intBottom = Math.Max(intBottom, IPA_AddSymbols(Page, Headers(j), Symbols(j), fntSymbol))
                j += 1
            End While
            intTop = intBottom + 8
            i = j
        End While
    End Sub

    ''' <summary>
    ''' Adds one clickable label a symbol under the header; returns the bottom of the last row.
    ''' </summary>
    Private Function IPA_AddSymbols(ByVal Page As TabPage, ByVal Header As Label, ByVal Symbols As String, ByVal SymbolFont As Font) As Integer
        Dim intLeft As Integer = Math.Max(Header.Left, 0)
        Dim intRight As Integer
        Dim intX As Integer = intLeft
        Dim intY As Integer = Header.Bottom + 2
        Dim lblSymbol As Label

        ' The page scrolls down only: the headers are cut to its width, less the scroll bar's.
        Header.Width = Math.Min(Header.Width, Page.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - Header.Left)
        intRight = Header.Right

        For Each strSymbol As String In Symbols.Split(" "c)
            lblSymbol = New Label
            lblSymbol.Tag = strSymbol
            ' A combining mark is shown on a dotted circle.
            If Char.GetUnicodeCategory(strSymbol, 0) = Globalization.UnicodeCategory.NonSpacingMark Then
                lblSymbol.Text = "◌" & strSymbol
            Else
                lblSymbol.Text = strSymbol
            End If
            lblSymbol.Font = SymbolFont
            lblSymbol.TextAlign = ContentAlignment.MiddleCenter
            lblSymbol.Size = New Size(Math.Max(22, TextRenderer.MeasureText(lblSymbol.Text, SymbolFont).Width + 2), 22)
            lblSymbol.Cursor = Cursors.Hand
            If intX + lblSymbol.Width > intRight And intX > intLeft Then
                intX = intLeft
                intY += lblSymbol.Height
            End If
            lblSymbol.Location = New Point(intX, intY)
            intX += lblSymbol.Width
            AddHandler lblSymbol.Click, AddressOf IPA_Symbol_Click
            Page.Controls.Add(lblSymbol)
        Next

        Return intY + 22
    End Function

    ''' <summary>
    ''' Writes the clicked symbol at the caret of the active document, a new one when none is
    ''' open, and gives the document the focus back.
    ''' </summary>
    Private Sub IPA_Symbol_Click(sender As Object, e As System.EventArgs)
        If ActiveDocument() Is Nothing Then Document_New()

        ActiveDocument().txtText.SelectedText = CStr(CType(sender, Label).Tag)
        ActiveDocument().Activate()
        ActiveDocument().txtText.Focus()
    End Sub

#End Region

#Region "Print"

    ' The text still to print while PrintDocument1 prints the active document.
    Private m_strPrintText As String
    Private m_fntPrint As Font

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles PrintToolStripMenuItem.Click, PrintToolStripButton.Click
        If ActiveDocument() Is Nothing Then Exit Sub

        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog(Me) = DialogResult.OK Then
            ' Mono's print and preview dialogs each leave their own controller on the document.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        If ActiveDocument() Is Nothing Then Exit Sub

        PrintPreviewDialog1.Document = PrintDocument1
        PrintDocument1.PrintController = New System.Drawing.Printing.PreviewPrintController
        PrintPreviewDialog1.ShowDialog(Me)
    End Sub

    Private Sub PrintSetupToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles PrintSetupToolStripMenuItem.Click
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.ShowDialog(Me)
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        m_strPrintText = ActiveDocument().txtText.Text
        m_fntPrint = ActiveDocument().txtText.Font
    End Sub

    ''' <summary>
    ''' Prints as much of the remaining text as fits within the margins, wrapped, and asks for
    ''' another page while text remains.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim intChars As Integer
        Dim intLines As Integer

        e.Graphics.MeasureString(m_strPrintText, m_fntPrint, e.MarginBounds.Size, StringFormat.GenericTypographic, intChars, intLines)
        e.Graphics.DrawString(m_strPrintText, m_fntPrint, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)

        m_strPrintText = m_strPrintText.Substring(intChars)
        e.HasMorePages = m_strPrintText.Length > 0
    End Sub

#End Region

#Region "Edit"

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click, CutToolStripButton.Click
        If ActiveDocument() IsNot Nothing Then ActiveDocument().txtText.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click, CopyToolStripButton.Click
        If ActiveDocument() IsNot Nothing Then ActiveDocument().txtText.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click, PasteToolStripButton.Click
        If ActiveDocument() IsNot Nothing Then ActiveDocument().txtText.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If ActiveDocument() IsNot Nothing Then ActiveDocument().txtText.SelectAll()
    End Sub

#End Region

#Region "Format"

    Private Sub WordWrapToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WordWrapToolStripMenuItem.Click
        If ActiveDocument() IsNot Nothing Then ActiveDocument().txtText.WordWrap = WordWrapToolStripMenuItem.Checked
    End Sub

    Private Sub frmEditor_MdiChildActivate(sender As Object, e As System.EventArgs) Handles Me.MdiChildActivate
        ' The Word Wrap check follows the active document.
        If ActiveDocument() IsNot Nothing Then WordWrapToolStripMenuItem.Checked = ActiveDocument().txtText.WordWrap
    End Sub

    Private Sub FontToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles FontToolStripMenuItem.Click
        If ActiveDocument() Is Nothing Then Exit Sub

        FontDialog1.Font = ActiveDocument().txtText.Font
        If FontDialog1.ShowDialog(Me) = DialogResult.OK Then
            ActiveDocument().txtText.Font = FontDialog1.Font
            My.Settings.FontName = FontDialog1.Font.Name
            My.Settings.Save()
        End If
    End Sub

    Private Sub Fonts_FillComboSize()
        Dim vFonts() As Integer = {6, 7, 8, 9, 10, 11, 12, 14, 16, 18, 20, 22, 24, 26, 28, 36, 48, 72}
        Dim intFont As Integer

        For intFont = LBound(vFonts) To UBound(vFonts)
            cmbFontSize.Items.Add(vFonts(intFont))
        Next

        cmbFontSize.Text = "12"
    End Sub

    Private Sub Fonts_FillComboBox()
        Dim family As System.Drawing.FontFamily

        ' The installed families that have a regular style, as frmImportExport lists them.
        For Each family In System.Drawing.FontFamily.Families
            If family.IsStyleAvailable(FontStyle.Regular) Then
                cmbFont.Items.Add(family.Name)
            End If
        Next

        cmbFont.Text = My.Settings.FontName
    End Sub

    ''' <summary>
    ''' A font or size chosen in the toolbar sets the active document's font; the font name is
    ''' kept for new documents and the export window.
    ''' </summary>
    Private Sub cmbFont_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbFont.SelectedIndexChanged, cmbFontSize.SelectedIndexChanged
        If cmbFont.Text = "" Or cmbFontSize.Text = "" Then Exit Sub

        If ActiveDocument() IsNot Nothing Then
            ActiveDocument().txtText.Font = New Font(cmbFont.Text, CSng(cmbFontSize.Text))
        End If
        My.Settings.FontName = cmbFont.Text
        My.Settings.Save()
    End Sub

#End Region

#Region "Windows"

    Private Sub CascadeToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

#End Region

#Region "Help"

    Private Sub ViewHelpToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ViewHelpToolStripMenuItem.Click, HelpToolStripButton1.Click
        System.Diagnostics.Process.Start("http://www.ipa-writer.example/Desktop/Help/")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox(My.Application.Info.Title & " " & My.Application.Info.Version.ToString, MsgBoxStyle.Information, "About " & My.Application.Info.Title)
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        Dim strEMail As String
        Dim strKey As String

        strEMail = InputBox("E-mail:", "Register")
        If strEMail = "" Then Exit Sub
        strKey = InputBox("Key:", "Register")
        If strKey = "" Then Exit Sub

        If Register(strEMail, strKey) Then
            MsgBox("Thank you. The key is accepted.", MsgBoxStyle.Information)
        Else
            MsgBox("The key is not valid for this e-mail and computer.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Checks a registration key for an e-mail on this machine (its MAC address) and this
    ''' version of the program.
    ''' </summary>
    Public Function Register(ByVal eMail As String, ByVal Key As String) As Boolean
        Dim strMAC As String = ""

        For Each nic As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            If nic.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Loopback Then
                strMAC = nic.GetPhysicalAddress().ToString()
                If strMAC <> "" Then Exit For
            End If
        Next

        Return Register_CheckInformation(eMail, strMAC, My.Application.Info.Version.ToString, Key)
    End Function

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

        If ActiveDocument() Is Nothing Then
            MsgBox("There is no document opened to export.", MsgBoxStyle.Information)
            Exit Sub
        End If
        strText = ActiveDocument().txtText.Text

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

    Private Sub Text2PhoneticsMenuItem_Click(sender As Object, e As System.EventArgs) Handles Text2PhoneticsMenuItem.Click, Text2PhoneticsToolStripButton.Click
        Dim frmText2IPA As New frmText2Phonetics
        frmText2IPA.Show(Me)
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
