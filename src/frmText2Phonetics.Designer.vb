<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmText2Phonetics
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdbAmE = New System.Windows.Forms.RadioButton()
        Me.rdbBrE = New System.Windows.Forms.RadioButton()
        Me.grb2 = New System.Windows.Forms.GroupBox()
        Me.btnTranscribe = New System.Windows.Forms.Button()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.grb2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnCancel.Location = New System.Drawing.Point(502, 231)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Close"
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
        'grb2
        '
        Me.grb2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grb2.Controls.Add(Me.btnTranscribe)
        Me.grb2.Controls.Add(Me.txtText)
        Me.grb2.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.grb2.Location = New System.Drawing.Point(4, 56)
        Me.grb2.Name = "grb2"
        Me.grb2.Size = New System.Drawing.Size(573, 169)
        Me.grb2.TabIndex = 34
        Me.grb2.TabStop = False
        Me.grb2.Text = "Enter or paste an English text"
        '
        'btnTranscribe
        '
        Me.btnTranscribe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTranscribe.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!)
        Me.btnTranscribe.Location = New System.Drawing.Point(473, 17)
        Me.btnTranscribe.Name = "btnTranscribe"
        Me.btnTranscribe.Size = New System.Drawing.Size(97, 25)
        Me.btnTranscribe.TabIndex = 3
        Me.btnTranscribe.Text = "&Transcribe"
        '
        'txtText
        '
        Me.txtText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtText.Location = New System.Drawing.Point(8, 20)
        Me.txtText.Multiline = True
        Me.txtText.Name = "txtText"
        Me.txtText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtText.Size = New System.Drawing.Size(459, 140)
        Me.txtText.TabIndex = 0
        '
        'frmText2Phonetics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 260)
        Me.Controls.Add(Me.grb2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.MinimumSize = New System.Drawing.Size(600, 280)
        Me.Name = "frmText2Phonetics"
        Me.Text = "Text to IPA phonetics"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grb2.ResumeLayout(False)
        Me.grb2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbAmE As System.Windows.Forms.RadioButton
    Friend WithEvents rdbBrE As System.Windows.Forms.RadioButton
    Friend WithEvents grb2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTranscribe As System.Windows.Forms.Button
    Friend WithEvents txtText As System.Windows.Forms.TextBox
End Class
