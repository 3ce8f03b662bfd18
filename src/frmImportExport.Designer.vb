<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportExport))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.tbxXSAMPA = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tbxHTMLDecimal = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.tbxHTMLhexadecimal = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.tbxBraille = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.tbxVB = New System.Windows.Forms.TextBox()
        Me.btnImportExport = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbFont = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbBrailleFont = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbFontSize = New System.Windows.Forms.ToolStripComboBox()
        Me.lblSubtitulo = New System.Windows.Forms.Label()
        Me.chkHTML = New System.Windows.Forms.CheckBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(3, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(593, 267)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.tbxXSAMPA)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(585, 241)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "X-SAMPA"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'tbxXSAMPA
        '
        Me.tbxXSAMPA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbxXSAMPA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbxXSAMPA.Location = New System.Drawing.Point(0, 0)
        Me.tbxXSAMPA.Multiline = True
        Me.tbxXSAMPA.Name = "tbxXSAMPA"
        Me.tbxXSAMPA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxXSAMPA.Size = New System.Drawing.Size(585, 245)
        Me.tbxXSAMPA.TabIndex = 21
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tbxHTMLDecimal)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(585, 241)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "HTML (decimal)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'tbxHTMLDecimal
        '
        Me.tbxHTMLDecimal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbxHTMLDecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbxHTMLDecimal.Location = New System.Drawing.Point(0, 0)
        Me.tbxHTMLDecimal.Multiline = True
        Me.tbxHTMLDecimal.Name = "tbxHTMLDecimal"
        Me.tbxHTMLDecimal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxHTMLDecimal.Size = New System.Drawing.Size(585, 245)
        Me.tbxHTMLDecimal.TabIndex = 22
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.tbxHTMLhexadecimal)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(585, 241)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "HTML (hexadecimal)"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'tbxHTMLhexadecimal
        '
        Me.tbxHTMLhexadecimal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbxHTMLhexadecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbxHTMLhexadecimal.Location = New System.Drawing.Point(0, 0)
        Me.tbxHTMLhexadecimal.Multiline = True
        Me.tbxHTMLhexadecimal.Name = "tbxHTMLhexadecimal"
        Me.tbxHTMLhexadecimal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxHTMLhexadecimal.Size = New System.Drawing.Size(585, 245)
        Me.tbxHTMLhexadecimal.TabIndex = 23
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.tbxBraille)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(585, 241)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Braille"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'tbxBraille
        '
        Me.tbxBraille.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbxBraille.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbxBraille.Location = New System.Drawing.Point(0, 0)
        Me.tbxBraille.Multiline = True
        Me.tbxBraille.Name = "tbxBraille"
        Me.tbxBraille.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxBraille.Size = New System.Drawing.Size(585, 245)
        Me.tbxBraille.TabIndex = 24
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.tbxVB)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(585, 241)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "VB.NET / VB6"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'tbxVB
        '
        Me.tbxVB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbxVB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbxVB.Location = New System.Drawing.Point(0, 0)
        Me.tbxVB.Multiline = True
        Me.tbxVB.Name = "tbxVB"
        Me.tbxVB.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxVB.Size = New System.Drawing.Size(585, 245)
        Me.tbxVB.TabIndex = 24
        '
        'btnImportExport
        '
        Me.btnImportExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportExport.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnImportExport.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnImportExport.Location = New System.Drawing.Point(441, 318)
        Me.btnImportExport.Name = "btnImportExport"
        Me.btnImportExport.Size = New System.Drawing.Size(76, 25)
        Me.btnImportExport.TabIndex = 23
        Me.btnImportExport.Text = "Import"
        Me.btnImportExport.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnCancel.Location = New System.Drawing.Point(521, 318)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 24
        Me.btnCancel.Text = "&Close"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripButton, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.toolStripSeparator9, Me.ToolStripLabel1, Me.cmbFont, Me.cmbBrailleFont, Me.cmbFontSize})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(599, 25)
        Me.ToolStrip.TabIndex = 25
        Me.ToolStrip.Text = "ToolStrip"
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CutToolStripButton.Text = "C&ut"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CopyToolStripButton.Text = "&Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PasteToolStripButton.Text = "&Paste"
        '
        'toolStripSeparator9
        '
        Me.toolStripSeparator9.Name = "toolStripSeparator9"
        Me.toolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(37, 22)
        Me.ToolStripLabel1.Text = "Font: "
        '
        'cmbFont
        '
        Me.cmbFont.AutoSize = False
        Me.cmbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFont.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cmbFont.Name = "cmbFont"
        Me.cmbFont.Size = New System.Drawing.Size(140, 23)
        '
        'cmbBrailleFont
        '
        Me.cmbBrailleFont.AutoSize = False
        Me.cmbBrailleFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBrailleFont.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cmbBrailleFont.Name = "cmbBrailleFont"
        Me.cmbBrailleFont.Size = New System.Drawing.Size(140, 23)
        Me.cmbBrailleFont.Visible = False
        '
        'cmbFontSize
        '
        Me.cmbFontSize.AutoSize = False
        Me.cmbFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFontSize.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cmbFontSize.Name = "cmbFontSize"
        Me.cmbFontSize.Size = New System.Drawing.Size(40, 23)
        '
        'lblSubtitulo
        '
        Me.lblSubtitulo.Location = New System.Drawing.Point(4, 31)
        Me.lblSubtitulo.Name = "lblSubtitulo"
        Me.lblSubtitulo.Size = New System.Drawing.Size(588, 18)
        Me.lblSubtitulo.TabIndex = 26
        Me.lblSubtitulo.Text = "1. Select the encoding"
        '
        'chkHTML
        '
        Me.chkHTML.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkHTML.AutoSize = True
        Me.chkHTML.Location = New System.Drawing.Point(3, 316)
        Me.chkHTML.Name = "chkHTML"
        Me.chkHTML.Size = New System.Drawing.Size(205, 17)
        Me.chkHTML.TabIndex = 27
        Me.chkHTML.Text = "Embed IPA symbols in an HTML page"
        Me.chkHTML.UseVisualStyleBackColor = True
        Me.chkHTML.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnHelp.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnHelp.Location = New System.Drawing.Point(362, 318)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 25)
        Me.btnHelp.TabIndex = 35
        Me.btnHelp.Text = "&Help"
        '
        'frmImportExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(599, 345)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.chkHTML)
        Me.Controls.Add(Me.lblSubtitulo)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.btnImportExport)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmImportExport"
        Me.Text = "frmExport"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents btnImportExport As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents tbxXSAMPA As System.Windows.Forms.TextBox
    Friend WithEvents tbxHTMLDecimal As System.Windows.Forms.TextBox
    Friend WithEvents tbxHTMLhexadecimal As System.Windows.Forms.TextBox
    Friend WithEvents tbxBraille As System.Windows.Forms.TextBox
    Friend WithEvents tbxVB As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbFont As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cmbFontSize As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cmbBrailleFont As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblSubtitulo As System.Windows.Forms.Label
    Friend WithEvents chkHTML As System.Windows.Forms.CheckBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
