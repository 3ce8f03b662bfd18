Imports System.Linq

Public Class ImportExportTests

    ''' <summary>
    ''' Maps a tab index to that tab's text box: 0 X-SAMPA, 1 HTML decimal, 2 HTML hexadecimal, 3
    ''' Braille, 4 VB. The same index is also set as TabControl1.SelectedIndex on import, so the
    ''' test relies on this order matching the tab order.
    ''' </summary>
    Private Shared Function Box(frm As frmImportExport, tab As Integer) As TextBox
        Return {frm.tbxXSAMPA, frm.tbxHTMLDecimal, frm.tbxHTMLhexadecimal, frm.tbxBraille, frm.tbxVB}(tab)
    End Function

    ''' <summary>
    ''' Each row exports the IPA text, reads the code from one tab, imports that code into a new
    ''' document and expects the IPA back. Two rows also pin the exact exported text.
    ''' </summary>
    <Theory>
    <InlineData(0, "ðə ˈfɑːðə ʄɪŋks", "", Nothing)>
    <InlineData(0, "˩˥˩ ˥˩", "", "<BTB> <TB>")>
    <InlineData(1, "ðə ˈfɑːðə θɪŋks", "", Nothing)>
    <InlineData(2, "ðə ˈfɑːðə θɪŋks", "", Nothing)>
    <InlineData(3, "ðə ˈfɑːðə θɪŋks", "", Nothing)>
    <InlineData(3, "ʈɱ ʟɫ ˥", "", "⠲⠞⠖⠍ ⠔⠇⠖⠇ ⠸⠈⠉")>
    <InlineData(4, "ðə ˈfɑːðə θɪŋks", " ", Nothing)>
    Public Sub ExportThenImport_GivesTheTextBack(tab As Integer, ipa As String, vbTrail As String, code As String)
        ' vbTrail: the code export leaves a space after its last piece, which import keeps.
        ' code: the exported text, where it is given.
        UI.CloseDocuments()
        UI.Run(Sub()
                   UI.Main.Document_New()
                   UI.ActiveDocument().txtText.Text = ipa
               End Sub)
        Dim frmExport = UI.OpenTool(Of frmImportExport)(UI.Main.ExportTranscriptionToolStripMenuItem)
        ' The code is read straight after the form opens, so export fills the box without any
        ' click.
        Dim strCode = UI.Run(Function() Box(frmExport, tab).Text)
        Assert.Equal("Export transcription", UI.Run(Function() frmExport.Text))
        Assert.False(UI.Run(Function() frmExport.btnImportExport.Visible))
        ' An export that passed the IPA through unchanged would make the round trip pass
        ' trivially, so the code must differ from the input.
        Assert.NotEqual(ipa, strCode)
        If code IsNot Nothing Then Assert.Equal(code, strCode)
        UI.Run(Sub() frmExport.Close())

        Dim frmImport = UI.OpenTool(Of frmImportExport)(UI.Main.ImportTranscriptionToolStripMenuItem)
        Assert.Equal("Import transcription", UI.Run(Function() frmImport.Text))
        Assert.True(UI.Run(Function() frmImport.btnImportExport.Visible))
        ' The import form opens with an empty box, so any text that reaches the new document comes
        ' only from the pasted code.
        Assert.Equal("", UI.Run(Function() Box(frmImport, tab).Text))
        UI.Run(Sub()
                   Box(frmImport, tab).Text = strCode
                   ' The selected tab decides which encoding the import reads. With tab 4 the
                   ' space the VB export leaves after its last piece ends up in the document.
                   frmImport.TabControl1.SelectedIndex = tab
                   frmImport.btnImportExport.PerformClick()
               End Sub)

        ' Import opens a new document beside the one exported from, and that new one becomes
        ' active; CloseDocuments at the start leaves exactly these two.
        Assert.Equal(2, UI.Run(Function() UI.Main.MdiChildren.Length))
        Assert.Equal(ipa & vbTrail, UI.Run(Function() UI.ActiveDocument().txtText.Text))
        Assert.False(UI.Run(Function() frmImport.Visible))
    End Sub

    <Fact>
    Public Sub Export_HtmlCheckbox_WrapsAndUnwrapsThePage()
        UI.CloseDocuments()
        UI.Run(Sub()
                   UI.Main.Document_New()
                   UI.ActiveDocument().txtText.Text = "ʃɪp"
               End Sub)
        Dim frm = UI.OpenTool(Of frmImportExport)(UI.Main.ExportTranscriptionToolStripMenuItem)

        ' Checking HTML wraps both HTML outputs in a whole page that starts with <html>, ends with
        ' </html> and has the letters inside a font element.
        UI.Run(Sub() frm.chkHTML.Checked = True)
        Dim strPage = UI.Run(Function() frm.tbxHTMLhexadecimal.Text)
        Assert.StartsWith("<html>", strPage)
        Assert.Contains("&#x0283;&#x026A;p" & vbCrLf & "    </font>", strPage)
        Assert.EndsWith("</html>", UI.Run(Function() frm.tbxHTMLDecimal.Text))

        ' Unchecking gives the bare entities back. Each IPA letter becomes its code point, decimal
        ' or four hex digits (ʃ is 643 = 0x0283, ɪ is 618 = 0x026A), while an ASCII letter such as
        ' p stays as it is.
        UI.Run(Sub() frm.chkHTML.Checked = False)
        Assert.Equal("&#643;&#618;p", UI.Run(Function() frm.tbxHTMLDecimal.Text))
        Assert.Equal("&#x0283;&#x026A;p", UI.Run(Function() frm.tbxHTMLhexadecimal.Text))
        UI.Run(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub Export_WithNoDocument_SaysSoAndOpensNothing()
        UI.CloseDocuments()
        ' With no MDI child open, the export button shows one message box and no visible
        ' import/export form is left owned by the main window.
        Dim texts = UI.Answering(DialogResult.OK, Sub() UI.Main.ExportToolStripButton.PerformClick())

        Assert.Equal({"There is no document opened to export."}, texts)
        Assert.Empty(UI.Run(Function() UI.Main.OwnedForms.OfType(Of frmImportExport)().Where(Function(f) f.Visible)))
    End Sub

    <Fact>
    Public Sub BrailleFontList_HoldsOnlyFontsWithBrailleCells()
        ' The form is opened through Import because this test creates no document, and Export
        ' refuses to open without one.
        Dim frm = UI.OpenTool(Of frmImportExport)(UI.Main.ImportTranscriptionToolStripMenuItem)
        Dim fonts = UI.Run(Function() frm.cmbBrailleFont.Items.Cast(Of String)().ToList())
        Dim allFonts = UI.Run(Function() frm.cmbFont.Items.Cast(Of String)().ToList())
        UI.Run(Sub() frm.Close())

        ' DejaVu Sans has the Braille cells U+2811, U+282E and U+2812; DejaVu Sans Mono has none.
        Assert.Contains("DejaVu Sans", fonts)
        ' Checking the full font list as well shows the mono font exists on the system, so its
        ' absence from the Braille list comes from the filter.
        Assert.DoesNotContain("DejaVu Sans Mono", fonts)
        Assert.Contains("DejaVu Sans Mono", allFonts)
    End Sub

End Class
