<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRhymes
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRhymes))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Assimilation2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdbAmE = New System.Windows.Forms.RadioButton()
        Me.rdbBrE = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblRhymeType = New System.Windows.Forms.Label()
        Me.rdbIdenticalRhyme = New System.Windows.Forms.RadioButton()
        Me.rdbAlliteration = New System.Windows.Forms.RadioButton()
        Me.rdbAssonance = New System.Windows.Forms.RadioButton()
        Me.rdbPerfectRhyme = New System.Windows.Forms.RadioButton()
        Me.grb2 = New System.Windows.Forms.GroupBox()
        Me.btnTranscribe = New System.Windows.Forms.Button()
        Me.txtRhymeWord = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCreateNew = New System.Windows.Forms.Button()
        Me.btnAdd2Current = New System.Windows.Forms.Button()
        Me.grbResults = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rdbList = New System.Windows.Forms.RadioButton()
        Me.rdbDetails = New System.Windows.Forms.RadioButton()
        Me.lblNumRecords = New System.Windows.Forms.Label()
        Me.lsvRhymeWords = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grb2.SuspendLayout()
        Me.grbResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnCancel.Location = New System.Drawing.Point(502, 351)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Close"
        '
        'Assimilation2
        '
        Me.Assimilation2.AutoSize = True
        Me.Assimilation2.Checked = True
        Me.Assimilation2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Assimilation2.Location = New System.Drawing.Point(9, 55)
        Me.Assimilation2.Name = "Assimilation2"
        Me.Assimilation2.Size = New System.Drawing.Size(141, 17)
        Me.Assimilation2.TabIndex = 30
        Me.Assimilation2.Text = " t → k before velars k, ɡ"
        Me.Assimilation2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rdbAmE)
        Me.GroupBox1.Controls.Add(Me.rdbBrE)
        Me.GroupBox1.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(573, 49)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose the type of pronunciation you are working with"
        '
        'rdbAmE
        '
        Me.rdbAmE.AutoSize = True
        Me.rdbAmE.Location = New System.Drawing.Point(303, 23)
        Me.rdbAmE.Name = "rdbAmE"
        Me.rdbAmE.Size = New System.Drawing.Size(260, 20)
        Me.rdbAmE.TabIndex = 2
        Me.rdbAmE.TabStop = True
        Me.rdbAmE.Text = "American English (GA General American)"
        Me.rdbAmE.UseVisualStyleBackColor = True
        '
        'rdbBrE
        '
        Me.rdbBrE.AutoSize = True
        Me.rdbBrE.Location = New System.Drawing.Point(8, 23)
        Me.rdbBrE.Name = "rdbBrE"
        Me.rdbBrE.Size = New System.Drawing.Size(269, 20)
        Me.rdbBrE.TabIndex = 1
        Me.rdbBrE.Text = "British English (RP Received Pronunciation)"
        Me.rdbBrE.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblRhymeType)
        Me.GroupBox2.Controls.Add(Me.rdbIdenticalRhyme)
        Me.GroupBox2.Controls.Add(Me.rdbAlliteration)
        Me.GroupBox2.Controls.Add(Me.rdbAssonance)
        Me.GroupBox2.Controls.Add(Me.rdbPerfectRhyme)
        Me.GroupBox2.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(573, 76)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Choose the type of rhyme"
        '
        'lblRhymeType
        '
        Me.lblRhymeType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRhymeType.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRhymeType.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblRhymeType.Location = New System.Drawing.Point(8, 47)
        Me.lblRhymeType.Name = "lblRhymeType"
        Me.lblRhymeType.Size = New System.Drawing.Size(564, 25)
        Me.lblRhymeType.TabIndex = 38
        Me.lblRhymeType.Text = "Identical rhyme. The last vowel and all following sounds are identical in both wor" &
    "ds, but also the onsets of the rhyming syllables are identical."
        '
        'rdbIdenticalRhyme
        '
        Me.rdbIdenticalRhyme.AutoSize = True
        Me.rdbIdenticalRhyme.Checked = True
        Me.rdbIdenticalRhyme.Location = New System.Drawing.Point(8, 23)
        Me.rdbIdenticalRhyme.Name = "rdbIdenticalRhyme"
        Me.rdbIdenticalRhyme.Size = New System.Drawing.Size(114, 20)
        Me.rdbIdenticalRhyme.TabIndex = 4
        Me.rdbIdenticalRhyme.TabStop = True
        Me.rdbIdenticalRhyme.Text = "Identical rhyme"
        Me.ToolTip1.SetToolTip(Me.rdbIdenticalRhyme, "The last vowel and all following sounds are identical in both words, but also the " &
        "onsets of the rhyming syllables are identical.")
        Me.rdbIdenticalRhyme.UseVisualStyleBackColor = True
        '
        'rdbAlliteration
        '
        Me.rdbAlliteration.AutoSize = True
        Me.rdbAlliteration.Location = New System.Drawing.Point(399, 23)
        Me.rdbAlliteration.Name = "rdbAlliteration"
        Me.rdbAlliteration.Size = New System.Drawing.Size(87, 20)
        Me.rdbAlliteration.TabIndex = 3
        Me.rdbAlliteration.Text = "Alliteration"
        Me.ToolTip1.SetToolTip(Me.rdbAlliteration, "Also called head rhyme — matching initial consonants (short, ship)")
        Me.rdbAlliteration.UseVisualStyleBackColor = True
        '
        'rdbAssonance
        '
        Me.rdbAssonance.AutoSize = True
        Me.rdbAssonance.Location = New System.Drawing.Point(283, 23)
        Me.rdbAssonance.Name = "rdbAssonance"
        Me.rdbAssonance.Size = New System.Drawing.Size(87, 20)
        Me.rdbAssonance.TabIndex = 2
        Me.rdbAssonance.Text = "Assonance"
        Me.ToolTip1.SetToolTip(Me.rdbAssonance, "Matching vowel sounds: shake, hate... ")
        Me.rdbAssonance.UseVisualStyleBackColor = True
        '
        'rdbPerfectRhyme
        '
        Me.rdbPerfectRhyme.AutoSize = True
        Me.rdbPerfectRhyme.Location = New System.Drawing.Point(145, 23)
        Me.rdbPerfectRhyme.Name = "rdbPerfectRhyme"
        Me.rdbPerfectRhyme.Size = New System.Drawing.Size(106, 20)
        Me.rdbPerfectRhyme.TabIndex = 1
        Me.rdbPerfectRhyme.Text = "Perfect rhyme"
        Me.ToolTip1.SetToolTip(Me.rdbPerfectRhyme, "The last vowel and all following sounds are identical in both words.")
        Me.rdbPerfectRhyme.UseVisualStyleBackColor = True
        '
        'grb2
        '
        Me.grb2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grb2.Controls.Add(Me.btnTranscribe)
        Me.grb2.Controls.Add(Me.txtRhymeWord)
        Me.grb2.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.grb2.Location = New System.Drawing.Point(4, 138)
        Me.grb2.Name = "grb2"
        Me.grb2.Size = New System.Drawing.Size(573, 49)
        Me.grb2.TabIndex = 34
        Me.grb2.TabStop = False
        Me.grb2.Text = "Enter or paste an English word"
        '
        'btnTranscribe
        '
        Me.btnTranscribe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTranscribe.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTranscribe.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnTranscribe.Location = New System.Drawing.Point(473, 17)
        Me.btnTranscribe.Name = "btnTranscribe"
        Me.btnTranscribe.Size = New System.Drawing.Size(97, 25)
        Me.btnTranscribe.TabIndex = 3
        Me.btnTranscribe.Text = "Get &Rhymes"
        '
        'txtRhymeWord
        '
        Me.txtRhymeWord.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRhymeWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtRhymeWord.Location = New System.Drawing.Point(8, 20)
        Me.txtRhymeWord.Name = "txtRhymeWord"
        Me.txtRhymeWord.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRhymeWord.Size = New System.Drawing.Size(459, 20)
        Me.txtRhymeWord.TabIndex = 0
        '
        'btnCreateNew
        '
        Me.btnCreateNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreateNew.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCreateNew.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnCreateNew.Location = New System.Drawing.Point(443, 67)
        Me.btnCreateNew.Name = "btnCreateNew"
        Me.btnCreateNew.Size = New System.Drawing.Size(125, 25)
        Me.btnCreateNew.TabIndex = 48
        Me.btnCreateNew.Text = "Add list to &new"
        Me.ToolTip1.SetToolTip(Me.btnCreateNew, "Adds the output transcription in a new document")
        '
        'btnAdd2Current
        '
        Me.btnAdd2Current.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd2Current.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAdd2Current.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnAdd2Current.Location = New System.Drawing.Point(443, 36)
        Me.btnAdd2Current.Name = "btnAdd2Current"
        Me.btnAdd2Current.Size = New System.Drawing.Size(125, 25)
        Me.btnAdd2Current.TabIndex = 47
        Me.btnAdd2Current.Text = "&Add list to current"
        Me.ToolTip1.SetToolTip(Me.btnAdd2Current, "Adds the output transcription to the current document")
        '
        'grbResults
        '
        Me.grbResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbResults.Controls.Add(Me.btnCreateNew)
        Me.grbResults.Controls.Add(Me.btnAdd2Current)
        Me.grbResults.Controls.Add(Me.Label10)
        Me.grbResults.Controls.Add(Me.rdbList)
        Me.grbResults.Controls.Add(Me.rdbDetails)
        Me.grbResults.Controls.Add(Me.lblNumRecords)
        Me.grbResults.Controls.Add(Me.lsvRhymeWords)
        Me.grbResults.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.grbResults.Location = New System.Drawing.Point(4, 190)
        Me.grbResults.Name = "grbResults"
        Me.grbResults.Size = New System.Drawing.Size(573, 155)
        Me.grbResults.TabIndex = 43
        Me.grbResults.TabStop = False
        Me.grbResults.Text = "Results"
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Location = New System.Drawing.Point(6, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(393, 15)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Double click a word to add its phonetic transcription to active document"
        '
        'rdbList
        '
        Me.rdbList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdbList.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbList.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbList.Location = New System.Drawing.Point(350, 133)
        Me.rdbList.Name = "rdbList"
        Me.rdbList.Size = New System.Drawing.Size(44, 20)
        Me.rdbList.TabIndex = 45
        Me.rdbList.Text = "List"
        Me.rdbList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbList.UseVisualStyleBackColor = True
        '
        'rdbDetails
        '
        Me.rdbDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdbDetails.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbDetails.Checked = True
        Me.rdbDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbDetails.Location = New System.Drawing.Point(393, 133)
        Me.rdbDetails.Name = "rdbDetails"
        Me.rdbDetails.Size = New System.Drawing.Size(44, 20)
        Me.rdbDetails.TabIndex = 44
        Me.rdbDetails.TabStop = True
        Me.rdbDetails.Text = "Details"
        Me.rdbDetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbDetails.UseVisualStyleBackColor = True
        '
        'lblNumRecords
        '
        Me.lblNumRecords.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNumRecords.AutoSize = True
        Me.lblNumRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRecords.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblNumRecords.Location = New System.Drawing.Point(8, 137)
        Me.lblNumRecords.Name = "lblNumRecords"
        Me.lblNumRecords.Size = New System.Drawing.Size(65, 12)
        Me.lblNumRecords.TabIndex = 43
        Me.lblNumRecords.Text = "X Words found"
        '
        'lsvRhymeWords
        '
        Me.lsvRhymeWords.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvRhymeWords.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lsvRhymeWords.FullRowSelect = True
        Me.lsvRhymeWords.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvRhymeWords.Location = New System.Drawing.Point(9, 37)
        Me.lsvRhymeWords.MultiSelect = False
        Me.lsvRhymeWords.Name = "lsvRhymeWords"
        Me.lsvRhymeWords.Size = New System.Drawing.Size(428, 95)
        Me.lsvRhymeWords.TabIndex = 42
        Me.lsvRhymeWords.UseCompatibleStateImageBehavior = False
        Me.lsvRhymeWords.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Word"
        Me.ColumnHeader1.Width = 113
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Transcription"
        Me.ColumnHeader2.Width = 127
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnHelp.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnHelp.Location = New System.Drawing.Point(421, 351)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 25)
        Me.btnHelp.TabIndex = 44
        Me.btnHelp.Text = "&Help"
        '
        'frmRhymes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 380)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.grbResults)
        Me.Controls.Add(Me.grb2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmRhymes"
        Me.Text = "Word rhymes"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grb2.ResumeLayout(False)
        Me.grb2.PerformLayout()
        Me.grbResults.ResumeLayout(False)
        Me.grbResults.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Assimilation2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbAmE As System.Windows.Forms.RadioButton
    Friend WithEvents rdbBrE As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbAlliteration As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAssonance As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPerfectRhyme As System.Windows.Forms.RadioButton
    Friend WithEvents grb2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTranscribe As System.Windows.Forms.Button
    Friend WithEvents txtRhymeWord As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents rdbIdenticalRhyme As System.Windows.Forms.RadioButton
    Friend WithEvents lblRhymeType As System.Windows.Forms.Label
    Friend WithEvents grbResults As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rdbList As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDetails As System.Windows.Forms.RadioButton
    Friend WithEvents lblNumRecords As System.Windows.Forms.Label
    Friend WithEvents lsvRhymeWords As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCreateNew As System.Windows.Forms.Button
    Friend WithEvents btnAdd2Current As System.Windows.Forms.Button
End Class
