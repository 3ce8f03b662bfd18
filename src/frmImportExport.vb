' Shows transcription text in five text boxes, one per tab, lets the user copy, cut, paste or edit
' it, and turns the current tab's text into Unicode for a new document. One form serves both
' import and export, told apart by its caption, which decides whether the HTML checkbox shows and
' which help page opens. Text waiting to be shown is held in each HTML box's Tag, and UpdateHTML
' rebuilds those boxes from it on load, on activation and when the checkbox changes. Font choices
' and the last tab are saved to settings, and braille fonts are found by asking GDI which Unicode
' ranges each font covers.
Imports System.Runtime.InteropServices

Public Class frmImportExport
    ' Some other monstrosities that aren't constructed by .NET yet
    ' This is unfortunately sort of necessary because this specific essential function isn't covered in .NET
    <DllImport("gdi32.dll")> _
    Public Shared Function GetFontUnicodeRanges(ByVal hds As IntPtr, ByVal lpgs As IntPtr) As UInt32
    End Function

    ''' <summary>
    ''' SelectObject makes a GDI object current in a device context and returns the one it replaced,
    ''' which must be selected back before the new one is deleted.
    ''' </summary>
    <DllImport("gdi32.dll")> _
    Public Shared Function SelectObject(ByVal hDc As IntPtr, ByVal hObject As IntPtr) As IntPtr
    End Function

    <DllImport("gdi32.dll")> _
    Public Shared Function DeleteObject(ByVal hObject As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' One inclusive span of UTF-16 code units that a font has glyphs for; CheckIfCharInFont
    ''' compares against both ends.
    ''' </summary>
    Public Structure FontRange
        Public Low As UInt16
        Public High As UInt16
    End Structure

    ' This does all the reading, I'm leaving it a public function because it is remotely
    ' possible that you might need this somewhere else in your testing
    Public Function GetUnicodeRangesForFont(ByVal [font] As Font) As List(Of FontRange)
        ' Fills a list of covered ranges by reading the GDI GLYPHSET block: the range count is the
        ' 32-bit value at byte offset 12, and the range entries start at offset 16, four bytes
        ' each, holding the first character and then the number of glyphs in the run.
        Dim uRangeNum As Integer
        ' A screen device context is borrowed here because GetFontUnicodeRanges reports on
        ' whatever font is currently selected into the context it is given.
        Dim gTemp As Graphics = Graphics.FromHwnd(IntPtr.Zero)
        Dim hDc As IntPtr = gTemp.GetHdc()
        Dim hFont As IntPtr = [font].ToHfont()
        Dim hPrev As IntPtr = SelectObject(hDc, hFont)
        ' The first call, with a null buffer, only returns the byte size the block needs; the
        ' second call fills the buffer allocated from that size.
        Dim needed As UInt32 = GetFontUnicodeRanges(hDc, IntPtr.Zero)
        Dim glyphSet As IntPtr = Marshal.AllocHGlobal(CType(needed, Integer))
        GetFontUnicodeRanges(hDc, glyphSet)
        Dim result As New List(Of FontRange)()
        uRangeNum = Marshal.ReadInt32(glyphSet, 12)
        ' With a range count of zero the loop does not run and an empty list comes back, so every
        ' character then tests as missing.
        For b As Integer = 0 To uRangeNum - 1
            Dim frTemp As New FontRange() With { _
             .Low = Unsign(Marshal.ReadInt16(glyphSet, 16 + b * 4)), _
             .High = CUShort(frTemp.Low + Unsign(Marshal.ReadInt16(glyphSet, 18 + b * 4) - 1)) _
            }
            result.Add(frTemp)
        Next
        ' The previous object is selected back before the font handle is deleted, the DC released
        ' and the buffer freed.
        SelectObject(hDc, hPrev)
        ' The font handle from ToHfont is owned by this method and deleted here, only after the
        ' previous object has been put back in the context.
        DeleteObject(hFont)
        Marshal.FreeHGlobal(glyphSet)
        gTemp.ReleaseHdc(hDc)
        gTemp.Dispose()

        Return result
    End Function

    ' A check of a number against a signed short/int16 value, because Int16,
    ' being CLS compliant, doesn't have an unsigned counterpart. I'm going
    ' to make an aside in here and note that if dwUnicodeRangeNum comes back
    ' negative, something has gone wrong and it's probably received garbage.
    Protected Function Unsign(ByVal Input As Int16) As UInt16
        ' This range can be explicitly typed, easily
        If Input > -1 Then Return CUShort(Input)
        ' Reinterprets a negative Int16 as its unsigned bit pattern: Not -1 is 0, so -1 gives
        ' 65535, and Not -32768 is 32767, so -32768 gives 32768.
        Return UShort.MaxValue - Not Input
    End Function

    Private Sub frmImportExport_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        ' Runs on every activation, so text placed in the Tags while the form was hidden shows up
        ' with the current wrapper state. Text the user has typed or pasted in an HTML box stays.
        If tbxHTMLDecimal.Modified Or tbxHTMLhexadecimal.Modified Then Exit Sub
        UpdateHTML()
    End Sub

    Private Sub frmImportExport_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Settings are applied in order: the checkbox, then the wrapped HTML, then the saved tab,
        ' then the combos, whose selection changes raise the events that call Fonts_SetFont.
        If My.Settings.Export_CheckHTML = True Then chkHTML.Checked = True

        UpdateHTML()

        TabControl1.SelectTab(My.Settings.Export_DefaultTab)

        Fonts_FillComboSize()
        Fonts_FillComboBox()
        BrailleFonts_FillComboBox()
    End Sub

    Private Sub UpdateHTML()
        Dim sHTML As String

        ' Page header and footer put around the Tag text when the checkbox is ticked; the header
        ' leaves the font element open so the footer closes it.
        sHTML = "<html>" & vbCrLf & _
                "  <head>" & vbCrLf & _
                "    <title>Transcription by PhoTransEdit</title>" & vbCrLf & _
                "    <style type='text/css'>" & vbCrLf & _
                "      .Default {color: #000000;font-family: Lucida Sans Unicode,Verdana,Arial,Helvetica;font-size: 11px;}" & _
                "      .PTE {color: #808080;font-family: Lucida Sans Unicode,Verdana,Arial,Helvetica;font-size: 13px;}" & _
                "    </style>" & vbCrLf & _
                "  </head>" & vbCrLf & _
                "  <body>" & vbCrLf & _
                "    <font class='Default'>Transcription created with <a href='http://www.ipa-writer.example' target='_blank'>PhoTransEdit</a>:</font><br/><br/>" & vbCrLf & _
                "    <font class='PTE'>"

        Dim sHTML2 As String
        sHTML2 = "    </font>" & vbCrLf & _
                  "  </body>" & vbCrLf & _
                  "</html>"

        ' The HTML boxes are always rebuilt from their Tag, so anything typed into them is
        ' overwritten here, which is why the Activated handler skips this call once a box is
        ' modified.
        If chkHTML.Checked Then
            tbxHTMLDecimal.Text = sHTML & vbCrLf & tbxHTMLDecimal.Tag & vbCrLf & sHTML2
            tbxHTMLhexadecimal.Text = sHTML & vbCrLf & tbxHTMLhexadecimal.Tag & vbCrLf & sHTML2
        Else
            tbxHTMLDecimal.Text = tbxHTMLDecimal.Tag
            tbxHTMLhexadecimal.Text = tbxHTMLhexadecimal.Tag
        End If
    End Sub

    Private Sub Fonts_SetFont()
        Dim fTranslit As System.Drawing.Font
        Dim fBraille As System.Drawing.Font

        ' One size from cmbFontSize applies to both fonts; the braille font goes only to the
        ' braille box and the other font to the remaining four boxes.
        fTranslit = New System.Drawing.Font(cmbFont.Text, CLng(cmbFontSize.Text))
        fBraille = New System.Drawing.Font(cmbBrailleFont.Text, CLng(cmbFontSize.Text))

        tbxXSAMPA.Font = fTranslit
        tbxHTMLDecimal.Font = fTranslit
        tbxHTMLhexadecimal.Font = fTranslit
        tbxVB.Font = fTranslit

        tbxBraille.Font = fBraille

        ' The size is stored only when the combo has text, and all settings are then written at
        ' once.
        If cmbFontSize.Text <> "" Then My.Settings.Export_FontSize = cmbFontSize.Text

        ' Guardamos los valores por defecto
        My.Settings.Save()
    End Sub

    Private Sub Fonts_FillComboSize()
        ' Fixed list of point sizes offered; the saved size is restored as text afterwards, and
        ' the first entry (6) is chosen only when nothing was restored.
        Dim vFonts() As Integer = {6, 7, 8, 9, 10, 11, 12, 14, 16, 18, 20, 22, 24, 26, 28, 36, 48, 72}
        Dim intFont As Integer

        For intFont = LBound(vFonts) To UBound(vFonts)
            cmbFontSize.Items.Add(vFonts(intFont))
        Next

        cmbFontSize.Text = My.Settings.Export_FontSize
        If cmbFontSize.Text = "" Then cmbFontSize.SelectedIndex = 0
    End Sub

    Private Sub Fonts_FillComboBox()
        Dim family As System.Drawing.FontFamily
        Dim fntFamily As Font

        ' Only families with a Regular style are listed here, while the braille list also accepts
        ' families available only in bold, italic, strikeout or underline.
        For Each family In System.Drawing.FontFamily.Families
            fntFamily = Nothing
            ' Bail if font is unstylable, always accept if style is available
            If family.IsStyleAvailable(FontStyle.Regular) Then
                fntFamily = New Font(family.Name, 12)
            End If
            ' Only add font to list if it can be instantiated.
            If fntFamily IsNot Nothing Then
                cmbFont.Items.Add(fntFamily.Name)
            End If
        Next

        ' The last font name is restored from settings; the first family in the list is chosen
        ' only when the box is still empty.
        cmbFont.Text = My.Settings.FontName
        If cmbFont.Text = "" Then cmbFont.SelectedIndex = 0
    End Sub

    Private Sub BrailleFonts_FillComboBox()
        Dim family As System.Drawing.FontFamily
        Dim fntFamily As Font

        ' Each family is tried with the first available style in the order Regular, Bold, Italic,
        ' Strikeout, Underline, and one with none of these is skipped.
        For Each family In System.Drawing.FontFamily.Families
            fntFamily = Nothing
            ' Bail if font is unstylable, always accept if style is available
            If family.IsStyleAvailable(FontStyle.Regular) Then
                fntFamily = New Font(family.Name, 12)
            ElseIf family.IsStyleAvailable(FontStyle.Bold) Then
                fntFamily = New Font(family.Name, 12, FontStyle.Bold)
            ElseIf family.IsStyleAvailable(FontStyle.Italic) Then
                fntFamily = New Font(family.Name, 12, FontStyle.Italic)
            ElseIf family.IsStyleAvailable(FontStyle.Strikeout) Then
                fntFamily = New Font(family.Name, 12, FontStyle.Strikeout)
            ElseIf family.IsStyleAvailable(FontStyle.Underline) Then
                fntFamily = New Font(family.Name, 12, FontStyle.Underline)
            End If
            ' Only add font to list if it can be instantiated.
            If fntFamily IsNot Nothing Then
                ' A family counts as a braille font only if all three of these braille cells fall
                ' inside its ranges; And does not short-circuit, so all three checks run and each
                ' rebuilds the range list.
                If CheckIfCharInFont("⠱"c, fntFamily) And _
                    CheckIfCharInFont("⠮"c, fntFamily) And _
                    CheckIfCharInFont("⠒"c, fntFamily) Then
                    cmbBrailleFont.Items.Add(fntFamily.Name)
                End If
            End If
        Next

        ' The braille combo is restored from the same FontName setting as the other font combo.
        cmbBrailleFont.Text = My.Settings.FontName
        If cmbBrailleFont.Text = "" Then cmbBrailleFont.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Tests a single UTF-16 code unit against every range of the font, stopping at the first range
    ''' whose Low and High enclose it.
    ''' </summary>
    Public Function CheckIfCharInFont(ByVal character As Char, ByVal font As Font) As Boolean
        Dim ucChar As UInt16 = Convert.ToUInt16(character)

        Dim listFontRanges As List(Of FontRange) = GetUnicodeRangesForFont(font)
        Dim returnValue = False

        For Each range As frmImportExport.FontRange In listFontRanges
            If ucChar >= range.Low And ucChar <= range.High Then
                returnValue = True
                Exit For
            End If
        Next

        Return returnValue
    End Function


    Private Sub cmbFont_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbFont.SelectedIndexChanged
        Fonts_SetFont()
    End Sub

    Private Sub cmbFontSize_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbFontSize.SelectedIndexChanged
        Fonts_SetFont()
    End Sub


    Private Sub TabControl1_TabIndexChanged(sender As Object, e As System.EventArgs) Handles TabControl1.TabIndexChanged

    End Sub


    ''' <summary>
    ''' Tabs 0 to 2 and 4 use the text font combo and tab 3 the braille one; the HTML checkbox shows
    ''' only in export mode and only on tabs 1 and 2, the two HTML tabs.
    ''' </summary>
    Private Sub TabPage1235_Enter(sender As Object, e As System.EventArgs) Handles TabPage1.Enter, TabPage2.Enter, TabPage3.Enter, TabPage5.Enter
        cmbBrailleFont.Visible = False
        cmbFont.Visible = True

        If Me.Text.ToLower = "export transcription" Then
            If TabControl1.SelectedIndex = 1 Or TabControl1.SelectedIndex = 2 Then
                chkHTML.Visible = True
            Else
                chkHTML.Visible = False
            End If
        End If

        ' The tab index is saved on each tab change so the next Load reopens the same tab.
        My.Settings.Export_DefaultTab = TabControl1.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Sub TabPage4_Enter(sender As Object, e As System.EventArgs) Handles TabPage4.Enter
        cmbFont.Visible = False
        cmbBrailleFont.Visible = True
        chkHTML.Visible = False

        My.Settings.Export_DefaultTab = TabControl1.SelectedIndex
        My.Settings.Save()
    End Sub


    Private Sub cmbBrailleFont_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbBrailleFont.SelectedIndexChanged
        Fonts_SetFont()
    End Sub

    Private Sub CopyToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripButton.Click
        ' Tab index selects the box: 0 tbxXSAMPA, 1 decimal HTML, 2 hexadecimal HTML, 3 braille, 4
        ' tbxVB; an empty box is left alone.
        Select Case TabControl1.SelectedIndex
            Case 0
                If tbxXSAMPA.Text.Length > 0 Then tbxXSAMPA.Copy()
            Case 1
                If tbxHTMLDecimal.Text.Length > 0 Then tbxHTMLDecimal.Copy()
            Case 2
                If tbxHTMLhexadecimal.Text.Length > 0 Then tbxHTMLhexadecimal.Copy()
            Case 3
                If tbxBraille.Text.Length > 0 Then tbxBraille.Copy()
            Case 4
                If tbxVB.Text.Length > 0 Then tbxVB.Copy()
        End Select
    End Sub

    Private Sub PasteToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripButton.Click
        Dim iDataObject As IDataObject = Clipboard.GetDataObject()
        ' Pasting happens only when the clipboard holds text, and the text goes to the box of the
        ' current tab.
        If iDataObject.GetDataPresent(DataFormats.Text) Then
            Select Case TabControl1.SelectedIndex
                Case 0
                    tbxXSAMPA.Paste()
                Case 1
                    tbxHTMLDecimal.Paste()
                Case 2
                    tbxHTMLhexadecimal.Paste()
                Case 3
                    tbxBraille.Paste()
                Case 4
                    tbxVB.Paste()
            End Select
        End If
    End Sub

    Private Sub CutToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripButton.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                If tbxXSAMPA.Text.Length > 0 Then
                    ' The selection is placed on the clipboard before Cut removes it from the box.
                    Clipboard.SetDataObject(tbxXSAMPA.SelectedText)
                    tbxXSAMPA.Cut()
                End If
            Case 1
                If tbxHTMLDecimal.Text.Length > 0 Then
                    Clipboard.SetDataObject(tbxHTMLDecimal.SelectedText)
                    tbxHTMLDecimal.Cut()
                End If
            Case 2
                If tbxHTMLhexadecimal.Text.Length > 0 Then
                    Clipboard.SetDataObject(tbxHTMLhexadecimal.SelectedText)
                    tbxHTMLhexadecimal.Cut()
                End If
            Case 3
                If tbxBraille.Text.Length > 0 Then
                    Clipboard.SetDataObject(tbxBraille.SelectedText)
                    tbxBraille.Cut()
                End If
            Case 4
                If tbxVB.Text.Length > 0 Then
                    Clipboard.SetDataObject(tbxVB.SelectedText)
                    tbxVB.Cut()
                End If
        End Select
    End Sub


    Private Sub btnImportExport_Click(sender As System.Object, e As System.EventArgs) Handles btnImportExport.Click
        Dim strUnicode As String = ""

        ' With an empty box, strUnicode stays empty but a new document is still opened.
        Select Case TabControl1.SelectedIndex
            Case 0
                ' Each tab's text goes through its own frmEditor conversion into Unicode.
                If tbxXSAMPA.Text.Length > 0 Then strUnicode = frmEditor.SAMPA2Unicode(tbxXSAMPA.Text)
            Case 1
                If tbxHTMLDecimal.Text.Length > 0 Then strUnicode = frmEditor.HTMLDecimal2Unicode(tbxHTMLDecimal.Text)
            Case 2
                If tbxHTMLhexadecimal.Text.Length > 0 Then strUnicode = frmEditor.HTMLHexadecimal2Unicode(tbxHTMLhexadecimal.Text)
            Case 3
                If tbxBraille.Text.Length > 0 Then strUnicode = frmEditor.Braille2Unicode(tbxBraille.Text)
            Case 4
                If tbxVB.Text.Length > 0 Then strUnicode = frmEditor.VB2Unicode(tbxVB.Text)
        End Select

        ' A new document is opened and becomes the active MDI child, and the converted text
        ' reaches it through the clipboard, which replaces whatever the clipboard held before.
        g_frmMainForm.Document_New()
        Dim frmDoc As frmDocument

        If Not g_frmMainForm.ActiveMdiChild Is Nothing Then
            frmDoc = g_frmMainForm.ActiveMdiChild
            Clipboard.SetData("UnicodeText", strUnicode)
            frmDoc.txtText.Paste()
        End If

        ' Closing here ends the form, whereas Cancel only hides it so its text and settings stay
        ' for the next time it is shown.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Hide()
    End Sub

    Private Sub chkHTML_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkHTML.CheckedChanged
        UpdateHTML()
    End Sub

    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click
        Dim sImportExport As String

        sImportExport = LCase(Me.Text)

        ' The caption, compared in lower case, picks the help page, so a caption other than the
        ' import one always opens the export help.
        If sImportExport = "import transcription" Then
            ' Ayuda de la importación
            System.Diagnostics.Process.Start("http://www.ipa-writer.example/Desktop/Help/Import.aspx")
        Else
            ' Ayuda de la exportación
            System.Diagnostics.Process.Start("http://www.ipa-writer.example/Desktop/Help/Export.aspx")
        End If
    End Sub
End Class
