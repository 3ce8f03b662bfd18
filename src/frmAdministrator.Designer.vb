<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdministrator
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdministrator))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lbxWords = New System.Windows.Forms.ListBox()
        Me.txbWordSearch = New System.Windows.Forms.TextBox()
        Me.txbWordId = New System.Windows.Forms.TextBox()
        Me.lblAct_IdEvento = New System.Windows.Forms.Label()
        Me.txbWord = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txbBrE = New System.Windows.Forms.TextBox()
        Me.lblBrE = New System.Windows.Forms.Label()
        Me.txbAmE = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.chkBrE = New System.Windows.Forms.CheckBox()
        Me.chkAmE = New System.Windows.Forms.CheckBox()
        Me.btnCleanForm = New System.Windows.Forms.Button()
        Me.chkHideRhyme = New System.Windows.Forms.CheckBox()
        Me.chkColBrE = New System.Windows.Forms.CheckBox()
        Me.chkColAmE = New System.Windows.Forms.CheckBox()
        Me.txbColAmE = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txbColBrE = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txbColPrevious = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txbColBefore = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txbColFollowing = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txbColAfter = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblCollocationWord = New System.Windows.Forms.Label()
        Me.btnColDelete = New System.Windows.Forms.Button()
        Me.btnColUpdate = New System.Windows.Forms.Button()
        Me.btnColInsert = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.btnCleanCollocationForm = New System.Windows.Forms.Button()
        Me.txbCollocationId = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnColVerb = New System.Windows.Forms.Button()
        Me.btnCol3rdPerson = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnColRefresh = New System.Windows.Forms.Button()
        Me.btnDeleteAll = New System.Windows.Forms.Button()
        Me.btnCopyWord = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblHomograph = New System.Windows.Forms.Label()
        Me.btnCopy2Collocation = New System.Windows.Forms.Button()
        Me.btnCheckAll = New System.Windows.Forms.Button()
        Me.chkHomograph = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblFreezeWord = New System.Windows.Forms.Label()
        Me.btnCopyFromMemo = New System.Windows.Forms.Button()
        Me.txbFreezeAmE = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txbFreezeBrE = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(115, 594)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Load database"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(221, 599)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(60, 13)
        Me.lblMessage.TabIndex = 1
        Me.lblMessage.Text = "lblMessage"
        Me.lblMessage.Visible = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label67.Location = New System.Drawing.Point(6, 5)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(68, 13)
        Me.Label67.TabIndex = 100
        Me.Label67.Text = "Word search"
        '
        'lbxWords
        '
        Me.lbxWords.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxWords.ForeColor = System.Drawing.Color.Black
        Me.lbxWords.FormattingEnabled = True
        Me.lbxWords.ItemHeight = 16
        Me.lbxWords.Location = New System.Drawing.Point(7, 60)
        Me.lbxWords.Name = "lbxWords"
        Me.lbxWords.Size = New System.Drawing.Size(337, 116)
        Me.lbxWords.TabIndex = 99
        '
        'txbWordSearch
        '
        Me.txbWordSearch.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbWordSearch.Location = New System.Drawing.Point(7, 18)
        Me.txbWordSearch.Name = "txbWordSearch"
        Me.txbWordSearch.Size = New System.Drawing.Size(172, 27)
        Me.txbWordSearch.TabIndex = 98
        '
        'txbWordId
        '
        Me.txbWordId.BackColor = System.Drawing.SystemColors.Info
        Me.txbWordId.Enabled = False
        Me.txbWordId.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbWordId.Location = New System.Drawing.Point(69, 218)
        Me.txbWordId.Name = "txbWordId"
        Me.txbWordId.Size = New System.Drawing.Size(71, 23)
        Me.txbWordId.TabIndex = 102
        '
        'lblAct_IdEvento
        '
        Me.lblAct_IdEvento.AutoSize = True
        Me.lblAct_IdEvento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAct_IdEvento.ForeColor = System.Drawing.Color.Black
        Me.lblAct_IdEvento.Location = New System.Drawing.Point(9, 223)
        Me.lblAct_IdEvento.Name = "lblAct_IdEvento"
        Me.lblAct_IdEvento.Size = New System.Drawing.Size(58, 16)
        Me.lblAct_IdEvento.TabIndex = 101
        Me.lblAct_IdEvento.Text = "Word Id:"
        '
        'txbWord
        '
        Me.txbWord.BackColor = System.Drawing.SystemColors.Info
        Me.txbWord.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbWord.Location = New System.Drawing.Point(69, 244)
        Me.txbWord.Name = "txbWord"
        Me.txbWord.Size = New System.Drawing.Size(168, 32)
        Me.txbWord.TabIndex = 104
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(23, 252)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 16)
        Me.Label17.TabIndex = 103
        Me.Label17.Text = "Word:"
        '
        'txbBrE
        '
        Me.txbBrE.BackColor = System.Drawing.SystemColors.Info
        Me.txbBrE.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbBrE.Location = New System.Drawing.Point(69, 277)
        Me.txbBrE.Name = "txbBrE"
        Me.txbBrE.Size = New System.Drawing.Size(168, 32)
        Me.txbBrE.TabIndex = 106
        '
        'lblBrE
        '
        Me.lblBrE.AutoSize = True
        Me.lblBrE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrE.Location = New System.Drawing.Point(34, 285)
        Me.lblBrE.Name = "lblBrE"
        Me.lblBrE.Size = New System.Drawing.Size(33, 16)
        Me.lblBrE.TabIndex = 105
        Me.lblBrE.Text = "BrE:"
        '
        'txbAmE
        '
        Me.txbAmE.BackColor = System.Drawing.SystemColors.Info
        Me.txbAmE.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbAmE.Location = New System.Drawing.Point(69, 310)
        Me.txbAmE.Name = "txbAmE"
        Me.txbAmE.Size = New System.Drawing.Size(168, 32)
        Me.txbAmE.TabIndex = 108
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 317)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "AmE:"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(219, 382)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(101, 30)
        Me.btnDelete.TabIndex = 113
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(114, 382)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(101, 30)
        Me.btnUpdate.TabIndex = 112
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnInsert
        '
        Me.btnInsert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.Location = New System.Drawing.Point(7, 382)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(101, 30)
        Me.btnInsert.TabIndex = 111
        Me.btnInsert.Text = "Insert"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'chkBrE
        '
        Me.chkBrE.AutoSize = True
        Me.chkBrE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBrE.Location = New System.Drawing.Point(250, 285)
        Me.chkBrE.Name = "chkBrE"
        Me.chkBrE.Size = New System.Drawing.Size(88, 20)
        Me.chkBrE.TabIndex = 110
        Me.chkBrE.Text = "Checked?"
        Me.chkBrE.UseVisualStyleBackColor = True
        '
        'chkAmE
        '
        Me.chkAmE.AutoSize = True
        Me.chkAmE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAmE.Location = New System.Drawing.Point(250, 316)
        Me.chkAmE.Name = "chkAmE"
        Me.chkAmE.Size = New System.Drawing.Size(88, 20)
        Me.chkAmE.TabIndex = 109
        Me.chkAmE.Text = "Checked?"
        Me.chkAmE.UseVisualStyleBackColor = True
        '
        'btnCleanForm
        '
        Me.btnCleanForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCleanForm.Location = New System.Drawing.Point(154, 218)
        Me.btnCleanForm.Name = "btnCleanForm"
        Me.btnCleanForm.Size = New System.Drawing.Size(83, 22)
        Me.btnCleanForm.TabIndex = 114
        Me.btnCleanForm.Text = "Clear form"
        Me.btnCleanForm.UseVisualStyleBackColor = True
        '
        'chkHideRhyme
        '
        Me.chkHideRhyme.AutoSize = True
        Me.chkHideRhyme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHideRhyme.Location = New System.Drawing.Point(69, 346)
        Me.chkHideRhyme.Name = "chkHideRhyme"
        Me.chkHideRhyme.Size = New System.Drawing.Size(178, 20)
        Me.chkHideRhyme.TabIndex = 115
        Me.chkHideRhyme.Text = "Hide this word in rhymes?"
        Me.chkHideRhyme.UseVisualStyleBackColor = True
        '
        'chkColBrE
        '
        Me.chkColBrE.AutoSize = True
        Me.chkColBrE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkColBrE.Location = New System.Drawing.Point(845, 442)
        Me.chkColBrE.Name = "chkColBrE"
        Me.chkColBrE.Size = New System.Drawing.Size(88, 20)
        Me.chkColBrE.TabIndex = 124
        Me.chkColBrE.Text = "Checked?"
        Me.chkColBrE.UseVisualStyleBackColor = True
        '
        'chkColAmE
        '
        Me.chkColAmE.AutoSize = True
        Me.chkColAmE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkColAmE.Location = New System.Drawing.Point(845, 474)
        Me.chkColAmE.Name = "chkColAmE"
        Me.chkColAmE.Size = New System.Drawing.Size(88, 20)
        Me.chkColAmE.TabIndex = 123
        Me.chkColAmE.Text = "Checked?"
        Me.chkColAmE.UseVisualStyleBackColor = True
        '
        'txbColAmE
        '
        Me.txbColAmE.BackColor = System.Drawing.SystemColors.Info
        Me.txbColAmE.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbColAmE.Location = New System.Drawing.Point(676, 467)
        Me.txbColAmE.Name = "txbColAmE"
        Me.txbColAmE.Size = New System.Drawing.Size(163, 32)
        Me.txbColAmE.TabIndex = 122
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(635, 472)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "AmE:"
        '
        'txbColBrE
        '
        Me.txbColBrE.BackColor = System.Drawing.SystemColors.Info
        Me.txbColBrE.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbColBrE.Location = New System.Drawing.Point(676, 434)
        Me.txbColBrE.Name = "txbColBrE"
        Me.txbColBrE.Size = New System.Drawing.Size(163, 32)
        Me.txbColBrE.TabIndex = 120
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(642, 440)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 16)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "BrE:"
        '
        'txbColPrevious
        '
        Me.txbColPrevious.BackColor = System.Drawing.SystemColors.Info
        Me.txbColPrevious.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbColPrevious.Location = New System.Drawing.Point(557, 395)
        Me.txbColPrevious.Name = "txbColPrevious"
        Me.txbColPrevious.Size = New System.Drawing.Size(119, 27)
        Me.txbColPrevious.TabIndex = 118
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(554, 379)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 117
        Me.Label4.Text = "Previous word:"
        '
        'txbColBefore
        '
        Me.txbColBefore.BackColor = System.Drawing.SystemColors.Info
        Me.txbColBefore.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbColBefore.Location = New System.Drawing.Point(432, 395)
        Me.txbColBefore.Name = "txbColBefore"
        Me.txbColBefore.Size = New System.Drawing.Size(119, 27)
        Me.txbColBefore.TabIndex = 126
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(429, 379)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 16)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "Before:"
        '
        'txbColFollowing
        '
        Me.txbColFollowing.BackColor = System.Drawing.SystemColors.Info
        Me.txbColFollowing.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbColFollowing.Location = New System.Drawing.Point(838, 395)
        Me.txbColFollowing.Name = "txbColFollowing"
        Me.txbColFollowing.Size = New System.Drawing.Size(119, 27)
        Me.txbColFollowing.TabIndex = 130
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(835, 379)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Following word:"
        '
        'txbColAfter
        '
        Me.txbColAfter.BackColor = System.Drawing.SystemColors.Info
        Me.txbColAfter.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbColAfter.Location = New System.Drawing.Point(963, 395)
        Me.txbColAfter.Name = "txbColAfter"
        Me.txbColAfter.Size = New System.Drawing.Size(119, 27)
        Me.txbColAfter.TabIndex = 128
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(963, 379)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 16)
        Me.Label7.TabIndex = 127
        Me.Label7.Text = "After:"
        '
        'lblCollocationWord
        '
        Me.lblCollocationWord.AutoSize = True
        Me.lblCollocationWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollocationWord.Location = New System.Drawing.Point(708, 396)
        Me.lblCollocationWord.Name = "lblCollocationWord"
        Me.lblCollocationWord.Size = New System.Drawing.Size(91, 20)
        Me.lblCollocationWord.TabIndex = 131
        Me.lblCollocationWord.Text = "<<Word>>"
        Me.lblCollocationWord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnColDelete
        '
        Me.btnColDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColDelete.Location = New System.Drawing.Point(821, 505)
        Me.btnColDelete.Name = "btnColDelete"
        Me.btnColDelete.Size = New System.Drawing.Size(101, 34)
        Me.btnColDelete.TabIndex = 134
        Me.btnColDelete.Text = "Delete"
        Me.btnColDelete.UseVisualStyleBackColor = True
        '
        'btnColUpdate
        '
        Me.btnColUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColUpdate.Location = New System.Drawing.Point(716, 505)
        Me.btnColUpdate.Name = "btnColUpdate"
        Me.btnColUpdate.Size = New System.Drawing.Size(101, 34)
        Me.btnColUpdate.TabIndex = 133
        Me.btnColUpdate.Text = "Update"
        Me.btnColUpdate.UseVisualStyleBackColor = True
        '
        'btnColInsert
        '
        Me.btnColInsert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColInsert.Location = New System.Drawing.Point(609, 505)
        Me.btnColInsert.Name = "btnColInsert"
        Me.btnColInsert.Size = New System.Drawing.Size(101, 34)
        Me.btnColInsert.TabIndex = 132
        Me.btnColInsert.Text = "Insert"
        Me.btnColInsert.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Location = New System.Drawing.Point(402, 18)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(750, 301)
        Me.DataGridView1.TabIndex = 135
        '
        'btnCleanCollocationForm
        '
        Me.btnCleanCollocationForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCleanCollocationForm.Location = New System.Drawing.Point(803, 345)
        Me.btnCleanCollocationForm.Name = "btnCleanCollocationForm"
        Me.btnCleanCollocationForm.Size = New System.Drawing.Size(83, 23)
        Me.btnCleanCollocationForm.TabIndex = 138
        Me.btnCleanCollocationForm.Text = "Clear form"
        Me.btnCleanCollocationForm.UseVisualStyleBackColor = True
        '
        'txbCollocationId
        '
        Me.txbCollocationId.BackColor = System.Drawing.SystemColors.Info
        Me.txbCollocationId.Enabled = False
        Me.txbCollocationId.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!)
        Me.txbCollocationId.Location = New System.Drawing.Point(716, 346)
        Me.txbCollocationId.Name = "txbCollocationId"
        Me.txbCollocationId.Size = New System.Drawing.Size(71, 23)
        Me.txbCollocationId.TabIndex = 137
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(623, 349)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 16)
        Me.Label9.TabIndex = 136
        Me.Label9.Text = "Collocation Id:"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(268, 18)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 139
        Me.btnNext.Text = "Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(189, 18)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 140
        Me.btnPrevious.Text = "< Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnColVerb
        '
        Me.btnColVerb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColVerb.Location = New System.Drawing.Point(1022, 438)
        Me.btnColVerb.Name = "btnColVerb"
        Me.btnColVerb.Size = New System.Drawing.Size(130, 23)
        Me.btnColVerb.TabIndex = 141
        Me.btnColVerb.Text = "Add verb collocations"
        Me.btnColVerb.UseVisualStyleBackColor = True
        '
        'btnCol3rdPerson
        '
        Me.btnCol3rdPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCol3rdPerson.Location = New System.Drawing.Point(1022, 465)
        Me.btnCol3rdPerson.Name = "btnCol3rdPerson"
        Me.btnCol3rdPerson.Size = New System.Drawing.Size(130, 23)
        Me.btnCol3rdPerson.TabIndex = 142
        Me.btnCol3rdPerson.Text = "Add 3rd person collocations"
        Me.btnCol3rdPerson.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(7, 179)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(30, 25)
        Me.btnRefresh.TabIndex = 143
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnColRefresh
        '
        Me.btnColRefresh.Image = CType(resources.GetObject("btnColRefresh.Image"), System.Drawing.Image)
        Me.btnColRefresh.Location = New System.Drawing.Point(402, 321)
        Me.btnColRefresh.Name = "btnColRefresh"
        Me.btnColRefresh.Size = New System.Drawing.Size(30, 25)
        Me.btnColRefresh.TabIndex = 144
        Me.btnColRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnColRefresh.UseVisualStyleBackColor = True
        '
        'btnDeleteAll
        '
        Me.btnDeleteAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAll.Location = New System.Drawing.Point(1051, 322)
        Me.btnDeleteAll.Name = "btnDeleteAll"
        Me.btnDeleteAll.Size = New System.Drawing.Size(101, 23)
        Me.btnDeleteAll.TabIndex = 145
        Me.btnDeleteAll.Text = "Delete All"
        Me.btnDeleteAll.UseVisualStyleBackColor = True
        '
        'btnCopyWord
        '
        Me.btnCopyWord.Image = CType(resources.GetObject("btnCopyWord.Image"), System.Drawing.Image)
        Me.btnCopyWord.Location = New System.Drawing.Point(247, 250)
        Me.btnCopyWord.Name = "btnCopyWord"
        Me.btnCopyWord.Size = New System.Drawing.Size(31, 26)
        Me.btnCopyWord.TabIndex = 153
        Me.btnCopyWord.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label13.Location = New System.Drawing.Point(187, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(166, 12)
        Me.Label13.TabIndex = 154
        Me.Label13.Text = "Loop most common words not checked"
        '
        'lblHomograph
        '
        Me.lblHomograph.AutoSize = True
        Me.lblHomograph.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomograph.ForeColor = System.Drawing.Color.Red
        Me.lblHomograph.Location = New System.Drawing.Point(274, 179)
        Me.lblHomograph.Name = "lblHomograph"
        Me.lblHomograph.Size = New System.Drawing.Size(71, 13)
        Me.lblHomograph.TabIndex = 155
        Me.lblHomograph.Text = "Homograph"
        Me.lblHomograph.Visible = False
        '
        'btnCopy2Collocation
        '
        Me.btnCopy2Collocation.Image = CType(resources.GetObject("btnCopy2Collocation.Image"), System.Drawing.Image)
        Me.btnCopy2Collocation.Location = New System.Drawing.Point(598, 453)
        Me.btnCopy2Collocation.Name = "btnCopy2Collocation"
        Me.btnCopy2Collocation.Size = New System.Drawing.Size(31, 26)
        Me.btnCopy2Collocation.TabIndex = 156
        Me.btnCopy2Collocation.UseVisualStyleBackColor = True
        '
        'btnCheckAll
        '
        Me.btnCheckAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckAll.Location = New System.Drawing.Point(944, 322)
        Me.btnCheckAll.Name = "btnCheckAll"
        Me.btnCheckAll.Size = New System.Drawing.Size(101, 23)
        Me.btnCheckAll.TabIndex = 157
        Me.btnCheckAll.Text = "Check All"
        Me.btnCheckAll.UseVisualStyleBackColor = True
        '
        'chkHomograph
        '
        Me.chkHomograph.AutoSize = True
        Me.chkHomograph.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHomograph.Location = New System.Drawing.Point(189, 43)
        Me.chkHomograph.Name = "chkHomograph"
        Me.chkHomograph.Size = New System.Drawing.Size(96, 16)
        Me.chkHomograph.TabIndex = 158
        Me.chkHomograph.Text = "Only homographs"
        Me.chkHomograph.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblFreezeWord)
        Me.GroupBox1.Controls.Add(Me.btnCopyFromMemo)
        Me.GroupBox1.Controls.Add(Me.txbFreezeAmE)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txbFreezeBrE)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 424)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 120)
        Me.GroupBox1.TabIndex = 161
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Memory "
        '
        'lblFreezeWord
        '
        Me.lblFreezeWord.AutoSize = True
        Me.lblFreezeWord.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!)
        Me.lblFreezeWord.Location = New System.Drawing.Point(60, 16)
        Me.lblFreezeWord.Name = "lblFreezeWord"
        Me.lblFreezeWord.Size = New System.Drawing.Size(50, 20)
        Me.lblFreezeWord.TabIndex = 166
        Me.lblFreezeWord.Text = "Word"
        Me.lblFreezeWord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCopyFromMemo
        '
        Me.btnCopyFromMemo.Image = CType(resources.GetObject("btnCopyFromMemo.Image"), System.Drawing.Image)
        Me.btnCopyFromMemo.Location = New System.Drawing.Point(240, 52)
        Me.btnCopyFromMemo.Name = "btnCopyFromMemo"
        Me.btnCopyFromMemo.Size = New System.Drawing.Size(31, 26)
        Me.btnCopyFromMemo.TabIndex = 165
        Me.btnCopyFromMemo.UseVisualStyleBackColor = True
        '
        'txbFreezeAmE
        '
        Me.txbFreezeAmE.BackColor = System.Drawing.SystemColors.Info
        Me.txbFreezeAmE.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbFreezeAmE.Location = New System.Drawing.Point(62, 73)
        Me.txbFreezeAmE.Name = "txbFreezeAmE"
        Me.txbFreezeAmE.Size = New System.Drawing.Size(168, 32)
        Me.txbFreezeAmE.TabIndex = 164
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(22, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 163
        Me.Label10.Text = "AmE:"
        '
        'txbFreezeBrE
        '
        Me.txbFreezeBrE.BackColor = System.Drawing.SystemColors.Info
        Me.txbFreezeBrE.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbFreezeBrE.Location = New System.Drawing.Point(62, 40)
        Me.txbFreezeBrE.Name = "txbFreezeBrE"
        Me.txbFreezeBrE.Size = New System.Drawing.Size(168, 32)
        Me.txbFreezeBrE.TabIndex = 162
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(29, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 16)
        Me.Label11.TabIndex = 161
        Me.Label11.Text = "BrE:"
        '
        'frmAdministrator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1168, 551)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkHomograph)
        Me.Controls.Add(Me.btnCheckAll)
        Me.Controls.Add(Me.btnCopy2Collocation)
        Me.Controls.Add(Me.lblHomograph)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnCopyWord)
        Me.Controls.Add(Me.btnDeleteAll)
        Me.Controls.Add(Me.btnColRefresh)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnCol3rdPerson)
        Me.Controls.Add(Me.btnColVerb)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCleanCollocationForm)
        Me.Controls.Add(Me.txbCollocationId)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnColDelete)
        Me.Controls.Add(Me.btnColUpdate)
        Me.Controls.Add(Me.btnColInsert)
        Me.Controls.Add(Me.lblCollocationWord)
        Me.Controls.Add(Me.txbColFollowing)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txbColAfter)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txbColBefore)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkColBrE)
        Me.Controls.Add(Me.chkColAmE)
        Me.Controls.Add(Me.txbColAmE)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txbColBrE)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txbColPrevious)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkHideRhyme)
        Me.Controls.Add(Me.btnCleanForm)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.chkBrE)
        Me.Controls.Add(Me.chkAmE)
        Me.Controls.Add(Me.txbAmE)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txbBrE)
        Me.Controls.Add(Me.lblBrE)
        Me.Controls.Add(Me.txbWord)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txbWordId)
        Me.Controls.Add(Me.lblAct_IdEvento)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.lbxWords)
        Me.Controls.Add(Me.txbWordSearch)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmAdministrator"
        Me.Text = "Next"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents lbxWords As System.Windows.Forms.ListBox
    Friend WithEvents txbWordSearch As System.Windows.Forms.TextBox
    Friend WithEvents txbWordId As System.Windows.Forms.TextBox
    Friend WithEvents lblAct_IdEvento As System.Windows.Forms.Label
    Friend WithEvents txbWord As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txbBrE As System.Windows.Forms.TextBox
    Friend WithEvents lblBrE As System.Windows.Forms.Label
    Friend WithEvents txbAmE As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents chkBrE As System.Windows.Forms.CheckBox
    Friend WithEvents chkAmE As System.Windows.Forms.CheckBox
    Friend WithEvents btnCleanForm As System.Windows.Forms.Button
    Friend WithEvents chkHideRhyme As System.Windows.Forms.CheckBox
    Friend WithEvents chkColBrE As System.Windows.Forms.CheckBox
    Friend WithEvents chkColAmE As System.Windows.Forms.CheckBox
    Friend WithEvents txbColAmE As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txbColBrE As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txbColPrevious As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txbColBefore As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txbColFollowing As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txbColAfter As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCollocationWord As System.Windows.Forms.Label
    Friend WithEvents btnColDelete As System.Windows.Forms.Button
    Friend WithEvents btnColUpdate As System.Windows.Forms.Button
    Friend WithEvents btnColInsert As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnCleanCollocationForm As System.Windows.Forms.Button
    Friend WithEvents txbCollocationId As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnColVerb As System.Windows.Forms.Button
    Friend WithEvents btnCol3rdPerson As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnColRefresh As System.Windows.Forms.Button
    Friend WithEvents btnDeleteAll As System.Windows.Forms.Button
    Friend WithEvents btnCopyWord As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblHomograph As System.Windows.Forms.Label
    Friend WithEvents btnCopy2Collocation As System.Windows.Forms.Button
    Friend WithEvents btnCheckAll As System.Windows.Forms.Button
    Friend WithEvents chkHomograph As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFreezeWord As System.Windows.Forms.Label
    Friend WithEvents btnCopyFromMemo As System.Windows.Forms.Button
    Friend WithEvents txbFreezeAmE As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txbFreezeBrE As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
