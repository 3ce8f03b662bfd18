<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSoundPatterns
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSoundPatterns))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.pgbTranscription = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Assimilation2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdbAmE = New System.Windows.Forms.RadioButton()
        Me.rdbBrE = New System.Windows.Forms.RadioButton()
        Me.grb2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPattern4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPattern3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPattern2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblPattern1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblRhymeType = New System.Windows.Forms.Label()
        Me.btnTranscribe = New System.Windows.Forms.Button()
        Me.txtSoundPattern = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.grbResults = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rdbList = New System.Windows.Forms.RadioButton()
        Me.rdbDetails = New System.Windows.Forms.RadioButton()
        Me.lblNumRecords = New System.Windows.Forms.Label()
        Me.lsvWordsWithPattern = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grb2.SuspendLayout()
        Me.grbResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnCancel.Location = New System.Drawing.Point(504, 489)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Close"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pgbTranscription, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 516)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(586, 22)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'pgbTranscription
        '
        Me.pgbTranscription.Name = "pgbTranscription"
        Me.pgbTranscription.Size = New System.Drawing.Size(200, 16)
        Me.pgbTranscription.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(121, 17)
        Me.lblStatus.Text = "ToolStripStatusLabel1"
        Me.lblStatus.Visible = False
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
        Me.GroupBox1.Size = New System.Drawing.Size(575, 49)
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
        'grb2
        '
        Me.grb2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grb2.Controls.Add(Me.Label5)
        Me.grb2.Controls.Add(Me.lblPattern4)
        Me.grb2.Controls.Add(Me.Label2)
        Me.grb2.Controls.Add(Me.lblPattern3)
        Me.grb2.Controls.Add(Me.Label4)
        Me.grb2.Controls.Add(Me.lblPattern2)
        Me.grb2.Controls.Add(Me.Label3)
        Me.grb2.Controls.Add(Me.lblPattern1)
        Me.grb2.Controls.Add(Me.Label1)
        Me.grb2.Controls.Add(Me.lblRhymeType)
        Me.grb2.Controls.Add(Me.btnTranscribe)
        Me.grb2.Controls.Add(Me.txtSoundPattern)
        Me.grb2.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.grb2.Location = New System.Drawing.Point(4, 58)
        Me.grb2.Name = "grb2"
        Me.grb2.Size = New System.Drawing.Size(575, 241)
        Me.grb2.TabIndex = 34
        Me.grb2.TabStop = False
        Me.grb2.Text = "Enter or paste a sound pattern"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(66, 219)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(169, 13)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Words where second sound is /θ/"
        '
        'lblPattern4
        '
        Me.lblPattern4.AutoSize = True
        Me.lblPattern4.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPattern4.ForeColor = System.Drawing.Color.Blue
        Me.lblPattern4.Location = New System.Drawing.Point(20, 218)
        Me.lblPattern4.Name = "lblPattern4"
        Me.lblPattern4.Size = New System.Drawing.Size(24, 15)
        Me.lblPattern4.TabIndex = 54
        Me.lblPattern4.Text = "?θ*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(66, 201)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(462, 13)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Words starting with sound /s/, finishing with sound /t/ and having only one sound " & _
    "between them"
        '
        'lblPattern3
        '
        Me.lblPattern3.AutoSize = True
        Me.lblPattern3.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPattern3.ForeColor = System.Drawing.Color.Blue
        Me.lblPattern3.Location = New System.Drawing.Point(20, 200)
        Me.lblPattern3.Name = "lblPattern3"
        Me.lblPattern3.Size = New System.Drawing.Size(22, 15)
        Me.lblPattern3.TabIndex = 52
        Me.lblPattern3.Text = "s?t"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(66, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(171, 13)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Words starting with sound /ekstrə/"
        '
        'lblPattern2
        '
        Me.lblPattern2.AutoSize = True
        Me.lblPattern2.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPattern2.ForeColor = System.Drawing.Color.Blue
        Me.lblPattern2.Location = New System.Drawing.Point(20, 182)
        Me.lblPattern2.Name = "lblPattern2"
        Me.lblPattern2.Size = New System.Drawing.Size(45, 15)
        Me.lblPattern2.TabIndex = 50
        Me.lblPattern2.Text = "ekstrə*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(66, 167)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 13)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Words finishing with sound /ɪŋ/"
        '
        'lblPattern1
        '
        Me.lblPattern1.AutoSize = True
        Me.lblPattern1.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPattern1.ForeColor = System.Drawing.Color.Blue
        Me.lblPattern1.Location = New System.Drawing.Point(20, 165)
        Me.lblPattern1.Name = "lblPattern1"
        Me.lblPattern1.Size = New System.Drawing.Size(24, 15)
        Me.lblPattern1.TabIndex = 48
        Me.lblPattern1.Text = "*ɪŋ"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 15)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "or click on any of these predefined sound patterns:"
        '
        'lblRhymeType
        '
        Me.lblRhymeType.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRhymeType.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblRhymeType.Location = New System.Drawing.Point(7, 45)
        Me.lblRhymeType.Name = "lblRhymeType"
        Me.lblRhymeType.Size = New System.Drawing.Size(564, 106)
        Me.lblRhymeType.TabIndex = 39
        Me.lblRhymeType.Text = resources.GetString("lblRhymeType.Text")
        '
        'btnTranscribe
        '
        Me.btnTranscribe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTranscribe.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTranscribe.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnTranscribe.Location = New System.Drawing.Point(353, 17)
        Me.btnTranscribe.Name = "btnTranscribe"
        Me.btnTranscribe.Size = New System.Drawing.Size(219, 25)
        Me.btnTranscribe.TabIndex = 3
        Me.btnTranscribe.Text = "Get Words with Sound Pattern"
        '
        'txtSoundPattern
        '
        Me.txtSoundPattern.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSoundPattern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtSoundPattern.Location = New System.Drawing.Point(8, 20)
        Me.txtSoundPattern.Name = "txtSoundPattern"
        Me.txtSoundPattern.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSoundPattern.Size = New System.Drawing.Size(339, 20)
        Me.txtSoundPattern.TabIndex = 0
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCopy.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnCopy.Location = New System.Drawing.Point(343, 489)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(155, 25)
        Me.btnCopy.TabIndex = 42
        Me.btnCopy.Text = "Copy list to document"
        '
        'grbResults
        '
        Me.grbResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbResults.Controls.Add(Me.Label10)
        Me.grbResults.Controls.Add(Me.rdbList)
        Me.grbResults.Controls.Add(Me.rdbDetails)
        Me.grbResults.Controls.Add(Me.lblNumRecords)
        Me.grbResults.Controls.Add(Me.lsvWordsWithPattern)
        Me.grbResults.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.grbResults.Location = New System.Drawing.Point(4, 305)
        Me.grbResults.Name = "grbResults"
        Me.grbResults.Size = New System.Drawing.Size(575, 181)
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
        Me.rdbList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdbList.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbList.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbList.Location = New System.Drawing.Point(482, 16)
        Me.rdbList.Name = "rdbList"
        Me.rdbList.Size = New System.Drawing.Size(44, 20)
        Me.rdbList.TabIndex = 45
        Me.rdbList.Text = "List"
        Me.rdbList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbList.UseVisualStyleBackColor = True
        '
        'rdbDetails
        '
        Me.rdbDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdbDetails.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdbDetails.Checked = True
        Me.rdbDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbDetails.Location = New System.Drawing.Point(525, 16)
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
        Me.lblNumRecords.Location = New System.Drawing.Point(8, 163)
        Me.lblNumRecords.Name = "lblNumRecords"
        Me.lblNumRecords.Size = New System.Drawing.Size(65, 12)
        Me.lblNumRecords.TabIndex = 43
        Me.lblNumRecords.Text = "X Words found"
        '
        'lsvWordsWithPattern
        '
        Me.lsvWordsWithPattern.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvWordsWithPattern.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lsvWordsWithPattern.FullRowSelect = True
        Me.lsvWordsWithPattern.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvWordsWithPattern.Location = New System.Drawing.Point(9, 37)
        Me.lsvWordsWithPattern.MultiSelect = False
        Me.lsvWordsWithPattern.Name = "lsvWordsWithPattern"
        Me.lsvWordsWithPattern.Size = New System.Drawing.Size(559, 123)
        Me.lsvWordsWithPattern.TabIndex = 42
        Me.lsvWordsWithPattern.UseCompatibleStateImageBehavior = False
        Me.lsvWordsWithPattern.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Word"
        Me.ColumnHeader1.Width = 86
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Transcription"
        Me.ColumnHeader2.Width = 93
        '
        'frmSoundPatterns
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 538)
        Me.Controls.Add(Me.grbResults)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.grb2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnCancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmSoundPatterns"
        Me.Text = "Sound patterns"
        Me.TopMost = True
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grb2.ResumeLayout(False)
        Me.grb2.PerformLayout()
        Me.grbResults.ResumeLayout(False)
        Me.grbResults.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents pgbTranscription As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Assimilation2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbAmE As System.Windows.Forms.RadioButton
    Friend WithEvents rdbBrE As System.Windows.Forms.RadioButton
    Friend WithEvents grb2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTranscribe As System.Windows.Forms.Button
    Friend WithEvents txtSoundPattern As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents grbResults As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rdbList As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDetails As System.Windows.Forms.RadioButton
    Friend WithEvents lblNumRecords As System.Windows.Forms.Label
    Friend WithEvents lsvWordsWithPattern As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblRhymeType As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPattern2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPattern1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPattern3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblPattern4 As System.Windows.Forms.Label
End Class
