Imports System.IO
Imports System.Drawing.Drawing2D

Partial Public Class frmEditor
    Inherits System.Windows.Forms.Form

#Region "Component declaration"

    ''' <summary>
    ''' Declared Private, unlike the other toolbar items, so code outside this class cannot reach
    ''' it. ConnectedSpeechProcToolStripMenuItem is the Friend entry for the same tool.
    ''' </summary>
    Private WithEvents ConnectedSpeechToolStripButton As System.Windows.Forms.ToolStripButton
#End Region

#Region "Form Designer code"

    'Required by the Windows Form Designer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditor))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.cmbFont = New System.Windows.Forms.ToolStripComboBox
        Me.cmbFontSize = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.Text2PhoneticsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ConnectedSpeechToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.NarrowTranscriptionToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ExportToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.WordRhymesToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SoundPatternsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StatisticsToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.WordWrapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.Text2PhoneticsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectedSpeechProcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportTranscriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportTranscriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.WordRhymesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SoundPatternsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.StatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tabIPA = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lblSyllabic = New System.Windows.Forms.Label
        Me.lblStress = New System.Windows.Forms.Label
        Me.lblDiphthongs = New System.Windows.Forms.Label
        Me.lblVowels = New System.Windows.Forms.Label
        Me.lblConsonants = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblArrows = New System.Windows.Forms.Label
        Me.lblNonSpacing = New System.Windows.Forms.Label
        Me.lblDiacritics = New System.Windows.Forms.Label
        Me.lblAlphabetic = New System.Windows.Forms.Label
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.tabIPA.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.SuspendLayout()
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.MinimumSize = New System.Drawing.Size(0, 60)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 60)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.Size = New System.Drawing.Size(632, 344)
        '
        'StatusStrip
        '
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 532)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'ToolStrip
        '
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.ToolStripSeparator2, Me.CutToolStripButton, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.toolStripSeparator9, Me.ToolStripLabel1, Me.cmbFont, Me.cmbFontSize, Me.ToolStripSeparator11, Me.Text2PhoneticsToolStripButton, Me.ConnectedSpeechToolStripButton, Me.NarrowTranscriptionToolStripButton, Me.ToolStripSeparator14, Me.ImportToolStripButton, Me.ExportToolStripButton, Me.ToolStripSeparator15, Me.WordRhymesToolStripButton, Me.SoundPatternsToolStripButton, Me.StatisticsToolStripButton, Me.ToolStripSeparator12, Me.HelpToolStripButton1})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(792, 27)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.NewToolStripButton.Text = "New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.OpenToolStripButton.Text = "Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.SaveToolStripButton.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.PrintToolStripButton.Text = "Print"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.CutToolStripButton.Text = "C&ut"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.CopyToolStripButton.Text = "&Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.PasteToolStripButton.Text = "&Paste"
        '
        'toolStripSeparator9
        '
        Me.toolStripSeparator9.Name = "toolStripSeparator9"
        Me.toolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(37, 24)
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
        'cmbFontSize
        '
        Me.cmbFontSize.AutoSize = False
        Me.cmbFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFontSize.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cmbFontSize.Name = "cmbFontSize"
        Me.cmbFontSize.Size = New System.Drawing.Size(40, 23)
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        '
        'Text2PhoneticsToolStripButton
        '
        Me.Text2PhoneticsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Text2PhoneticsToolStripButton.Image = CType(resources.GetObject("Text2PhoneticsToolStripButton.Image"), System.Drawing.Image)
        Me.Text2PhoneticsToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Text2PhoneticsToolStripButton.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.Text2PhoneticsToolStripButton.Name = "Text2PhoneticsToolStripButton"
        Me.Text2PhoneticsToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.Text2PhoneticsToolStripButton.Text = "ToolStripButton1"
        Me.Text2PhoneticsToolStripButton.ToolTipText = "Text to IPA phonetics"
        '
        'ConnectedSpeechToolStripButton
        '
        Me.ConnectedSpeechToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ConnectedSpeechToolStripButton.Image = CType(resources.GetObject("ConnectedSpeechToolStripButton.Image"), System.Drawing.Image)
        Me.ConnectedSpeechToolStripButton.ImageTransparentColor = System.Drawing.Color.White
        Me.ConnectedSpeechToolStripButton.Name = "ConnectedSpeechToolStripButton"
        Me.ConnectedSpeechToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.ConnectedSpeechToolStripButton.Text = "ToolStripButton1"
        Me.ConnectedSpeechToolStripButton.ToolTipText = "Phonemic variations in connected speech"
        '
        'NarrowTranscriptionToolStripButton
        '
        Me.NarrowTranscriptionToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NarrowTranscriptionToolStripButton.Image = CType(resources.GetObject("NarrowTranscriptionToolStripButton.Image"), System.Drawing.Image)
        Me.NarrowTranscriptionToolStripButton.ImageTransparentColor = System.Drawing.Color.White
        Me.NarrowTranscriptionToolStripButton.Name = "NarrowTranscriptionToolStripButton"
        Me.NarrowTranscriptionToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.NarrowTranscriptionToolStripButton.Text = "ToolStripButton1"
        Me.NarrowTranscriptionToolStripButton.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 27)
        '
        'ImportToolStripButton
        '
        Me.ImportToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImportToolStripButton.Image = CType(resources.GetObject("ImportToolStripButton.Image"), System.Drawing.Image)
        Me.ImportToolStripButton.ImageTransparentColor = System.Drawing.Color.White
        Me.ImportToolStripButton.Name = "ImportToolStripButton"
        Me.ImportToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.ImportToolStripButton.Text = "&Import"
        '
        'ExportToolStripButton
        '
        Me.ExportToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportToolStripButton.Image = CType(resources.GetObject("ExportToolStripButton.Image"), System.Drawing.Image)
        Me.ExportToolStripButton.ImageTransparentColor = System.Drawing.Color.White
        Me.ExportToolStripButton.Name = "ExportToolStripButton"
        Me.ExportToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.ExportToolStripButton.Text = "&Export"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 27)
        '
        'WordRhymesToolStripButton
        '
        Me.WordRhymesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WordRhymesToolStripButton.Image = CType(resources.GetObject("WordRhymesToolStripButton.Image"), System.Drawing.Image)
        Me.WordRhymesToolStripButton.ImageTransparentColor = System.Drawing.Color.White
        Me.WordRhymesToolStripButton.Name = "WordRhymesToolStripButton"
        Me.WordRhymesToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.WordRhymesToolStripButton.Text = "ToolStripButton1"
        Me.WordRhymesToolStripButton.ToolTipText = "Word rhymes"
        '
        'SoundPatternsToolStripButton
        '
        Me.SoundPatternsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SoundPatternsToolStripButton.Image = CType(resources.GetObject("SoundPatternsToolStripButton.Image"), System.Drawing.Image)
        Me.SoundPatternsToolStripButton.ImageTransparentColor = System.Drawing.Color.White
        Me.SoundPatternsToolStripButton.Name = "SoundPatternsToolStripButton"
        Me.SoundPatternsToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.SoundPatternsToolStripButton.Text = "Sound patterns"
        '
        'StatisticsToolStripButton
        '
        Me.StatisticsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StatisticsToolStripButton.Image = CType(resources.GetObject("StatisticsToolStripButton.Image"), System.Drawing.Image)
        Me.StatisticsToolStripButton.ImageTransparentColor = System.Drawing.Color.White
        Me.StatisticsToolStripButton.Name = "StatisticsToolStripButton"
        Me.StatisticsToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.StatisticsToolStripButton.Text = "ToolStripButton1"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 27)
        '
        'HelpToolStripButton1
        '
        Me.HelpToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton1.Image = CType(resources.GetObject("HelpToolStripButton1.Image"), System.Drawing.Image)
        Me.HelpToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton1.Name = "HelpToolStripButton1"
        Me.HelpToolStripButton1.Size = New System.Drawing.Size(24, 24)
        Me.HelpToolStripButton1.Text = "He&lp"
        '
        'MenuStrip
        '
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ToolStripMenuItem1, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu, Me.AdminToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintSetupToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(143, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(143, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Pre&view"
        '
        'PrintSetupToolStripMenuItem
        '
        Me.PrintSetupToolStripMenuItem.Name = "PrintSetupToolStripMenuItem"
        Me.PrintSetupToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.PrintSetupToolStripMenuItem.Text = "Print Setup"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(143, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.SelectAllToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(39, 20)
        Me.EditMenu.Text = "&Edit"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(161, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WordWrapToolStripMenuItem, Me.FontToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(57, 20)
        Me.ToolStripMenuItem1.Text = "F&ormat"
        '
        'WordWrapToolStripMenuItem
        '
        Me.WordWrapToolStripMenuItem.Checked = True
        Me.WordWrapToolStripMenuItem.CheckOnClick = True
        Me.WordWrapToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WordWrapToolStripMenuItem.Name = "WordWrapToolStripMenuItem"
        Me.WordWrapToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.WordWrapToolStripMenuItem.Text = "Word Wrap"
        '
        'FontToolStripMenuItem
        '
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.FontToolStripMenuItem.Text = "Font..."
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Text2PhoneticsMenuItem, Me.ConnectedSpeechProcToolStripMenuItem, Me.ToolStripSeparator10, Me.ImportTranscriptionToolStripMenuItem, Me.ExportTranscriptionToolStripMenuItem, Me.ToolStripSeparator6, Me.WordRhymesToolStripMenuItem, Me.SoundPatternsToolStripMenuItem, Me.ToolStripSeparator13, Me.StatisticsToolStripMenuItem})
        Me.ToolsMenu.MergeIndex = 0
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(47, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'Text2PhoneticsMenuItem
        '
        Me.Text2PhoneticsMenuItem.Image = CType(resources.GetObject("Text2PhoneticsMenuItem.Image"), System.Drawing.Image)
        Me.Text2PhoneticsMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Text2PhoneticsMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.Text2PhoneticsMenuItem.Name = "Text2PhoneticsMenuItem"
        Me.Text2PhoneticsMenuItem.Size = New System.Drawing.Size(298, 26)
        Me.Text2PhoneticsMenuItem.Text = "Text to IPA phonetics"
        '
        'ConnectedSpeechProcToolStripMenuItem
        '
        Me.ConnectedSpeechProcToolStripMenuItem.Image = CType(resources.GetObject("ConnectedSpeechProcToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConnectedSpeechProcToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ConnectedSpeechProcToolStripMenuItem.Name = "ConnectedSpeechProcToolStripMenuItem"
        Me.ConnectedSpeechProcToolStripMenuItem.Size = New System.Drawing.Size(298, 26)
        Me.ConnectedSpeechProcToolStripMenuItem.Text = "Phonemic variations in connected speech"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(295, 6)
        '
        'ImportTranscriptionToolStripMenuItem
        '
        Me.ImportTranscriptionToolStripMenuItem.Image = CType(resources.GetObject("ImportTranscriptionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportTranscriptionToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ImportTranscriptionToolStripMenuItem.Name = "ImportTranscriptionToolStripMenuItem"
        Me.ImportTranscriptionToolStripMenuItem.Size = New System.Drawing.Size(298, 26)
        Me.ImportTranscriptionToolStripMenuItem.Text = "Import transcription"
        '
        'ExportTranscriptionToolStripMenuItem
        '
        Me.ExportTranscriptionToolStripMenuItem.Image = CType(resources.GetObject("ExportTranscriptionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportTranscriptionToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ExportTranscriptionToolStripMenuItem.Name = "ExportTranscriptionToolStripMenuItem"
        Me.ExportTranscriptionToolStripMenuItem.Size = New System.Drawing.Size(298, 26)
        Me.ExportTranscriptionToolStripMenuItem.Text = "Export transcription"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(295, 6)
        '
        'WordRhymesToolStripMenuItem
        '
        Me.WordRhymesToolStripMenuItem.Image = CType(resources.GetObject("WordRhymesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WordRhymesToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.WordRhymesToolStripMenuItem.Name = "WordRhymesToolStripMenuItem"
        Me.WordRhymesToolStripMenuItem.Size = New System.Drawing.Size(298, 26)
        Me.WordRhymesToolStripMenuItem.Text = "Word Rhymes"
        '
        'SoundPatternsToolStripMenuItem
        '
        Me.SoundPatternsToolStripMenuItem.Image = CType(resources.GetObject("SoundPatternsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SoundPatternsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.SoundPatternsToolStripMenuItem.Name = "SoundPatternsToolStripMenuItem"
        Me.SoundPatternsToolStripMenuItem.Size = New System.Drawing.Size(298, 26)
        Me.SoundPatternsToolStripMenuItem.Text = "Sound Patterns"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(295, 6)
        '
        'StatisticsToolStripMenuItem
        '
        Me.StatisticsToolStripMenuItem.Image = CType(resources.GetObject("StatisticsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StatisticsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.StatisticsToolStripMenuItem.Name = "StatisticsToolStripMenuItem"
        Me.StatisticsToolStripMenuItem.Size = New System.Drawing.Size(298, 26)
        Me.StatisticsToolStripMenuItem.Text = "Statistics"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu.Text = "&Windows"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Arrange Icons"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHelpToolStripMenuItem, Me.ContentsToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'ViewHelpToolStripMenuItem
        '
        Me.ViewHelpToolStripMenuItem.Name = "ViewHelpToolStripMenuItem"
        Me.ViewHelpToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ViewHelpToolStripMenuItem.Text = "View Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ContentsToolStripMenuItem.Text = "&Register"
        Me.ContentsToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(165, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadDBToolStripMenuItem})
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
        Me.AdminToolStripMenuItem.Text = "Administration"
        Me.AdminToolStripMenuItem.Visible = False
        '
        'LoadDBToolStripMenuItem
        '
        Me.LoadDBToolStripMenuItem.Name = "LoadDBToolStripMenuItem"
        Me.LoadDBToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.LoadDBToolStripMenuItem.Text = "Update database"
        '
        'tabIPA
        '
        Me.tabIPA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabIPA.Controls.Add(Me.TabPage1)
        Me.tabIPA.Controls.Add(Me.TabPage2)
        Me.tabIPA.Location = New System.Drawing.Point(1, 1)
        Me.tabIPA.Name = "tabIPA"
        Me.tabIPA.SelectedIndex = 0
        Me.tabIPA.Size = New System.Drawing.Size(175, 478)
        Me.tabIPA.TabIndex = 14
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblSyllabic)
        Me.TabPage1.Controls.Add(Me.lblStress)
        Me.TabPage1.Controls.Add(Me.lblDiphthongs)
        Me.TabPage1.Controls.Add(Me.lblVowels)
        Me.TabPage1.Controls.Add(Me.lblConsonants)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage1.Size = New System.Drawing.Size(167, 452)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Common IPA"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblSyllabic
        '
        Me.lblSyllabic.BackColor = System.Drawing.Color.MidnightBlue
        Me.lblSyllabic.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyllabic.ForeColor = System.Drawing.Color.White
        Me.lblSyllabic.Location = New System.Drawing.Point(68, 142)
        Me.lblSyllabic.Name = "lblSyllabic"
        Me.lblSyllabic.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblSyllabic.Size = New System.Drawing.Size(90, 20)
        Me.lblSyllabic.TabIndex = 18
        Me.lblSyllabic.Text = "Syllabic"
        '
        'lblStress
        '
        Me.lblStress.BackColor = System.Drawing.Color.MidnightBlue
        Me.lblStress.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStress.ForeColor = System.Drawing.Color.White
        Me.lblStress.Location = New System.Drawing.Point(-2, 142)
        Me.lblStress.Name = "lblStress"
        Me.lblStress.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblStress.Size = New System.Drawing.Size(70, 20)
        Me.lblStress.TabIndex = 17
        Me.lblStress.Text = "Stress"
        '
        'lblDiphthongs
        '
        Me.lblDiphthongs.BackColor = System.Drawing.Color.MidnightBlue
        Me.lblDiphthongs.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiphthongs.ForeColor = System.Drawing.Color.White
        Me.lblDiphthongs.Location = New System.Drawing.Point(-2, 86)
        Me.lblDiphthongs.Name = "lblDiphthongs"
        Me.lblDiphthongs.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblDiphthongs.Size = New System.Drawing.Size(222, 20)
        Me.lblDiphthongs.TabIndex = 16
        Me.lblDiphthongs.Text = "Diphthongs"
        '
        'lblVowels
        '
        Me.lblVowels.BackColor = System.Drawing.Color.MidnightBlue
        Me.lblVowels.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVowels.ForeColor = System.Drawing.Color.White
        Me.lblVowels.Location = New System.Drawing.Point(-4, 48)
        Me.lblVowels.Name = "lblVowels"
        Me.lblVowels.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblVowels.Size = New System.Drawing.Size(222, 20)
        Me.lblVowels.TabIndex = 15
        Me.lblVowels.Text = "Vowels"
        '
        'lblConsonants
        '
        Me.lblConsonants.BackColor = System.Drawing.Color.MidnightBlue
        Me.lblConsonants.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsonants.ForeColor = System.Drawing.Color.White
        Me.lblConsonants.Location = New System.Drawing.Point(-4, 12)
        Me.lblConsonants.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblConsonants.Name = "lblConsonants"
        Me.lblConsonants.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblConsonants.Size = New System.Drawing.Size(222, 20)
        Me.lblConsonants.TabIndex = 14
        Me.lblConsonants.Text = "Consonants"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblArrows)
        Me.TabPage2.Controls.Add(Me.lblNonSpacing)
        Me.TabPage2.Controls.Add(Me.lblDiacritics)
        Me.TabPage2.Controls.Add(Me.lblAlphabetic)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage2.Size = New System.Drawing.Size(167, 460)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "More symbols"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblArrows
        '
        Me.lblArrows.BackColor = System.Drawing.Color.MidnightBlue
        Me.lblArrows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArrows.ForeColor = System.Drawing.Color.White
        Me.lblArrows.Location = New System.Drawing.Point(0, 299)
        Me.lblArrows.Name = "lblArrows"
        Me.lblArrows.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblArrows.Size = New System.Drawing.Size(218, 20)
        Me.lblArrows.TabIndex = 7
        Me.lblArrows.Text = "Arrows"
        '
        'lblNonSpacing
        '
        Me.lblNonSpacing.BackColor = System.Drawing.Color.MidnightBlue
        Me.lblNonSpacing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNonSpacing.ForeColor = System.Drawing.Color.White
        Me.lblNonSpacing.Location = New System.Drawing.Point(0, 267)
        Me.lblNonSpacing.Name = "lblNonSpacing"
        Me.lblNonSpacing.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblNonSpacing.Size = New System.Drawing.Size(218, 20)
        Me.lblNonSpacing.TabIndex = 6
        Me.lblNonSpacing.Text = "Non-spacing diacritics and suprasegmental"
        '
        'lblDiacritics
        '
        Me.lblDiacritics.BackColor = System.Drawing.Color.MidnightBlue
        Me.lblDiacritics.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiacritics.ForeColor = System.Drawing.Color.White
        Me.lblDiacritics.Location = New System.Drawing.Point(0, 186)
        Me.lblDiacritics.Name = "lblDiacritics"
        Me.lblDiacritics.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblDiacritics.Size = New System.Drawing.Size(218, 20)
        Me.lblDiacritics.TabIndex = 5
        Me.lblDiacritics.Text = "Spacing diacritics and suprasegmental"
        '
        'lblAlphabetic
        '
        Me.lblAlphabetic.BackColor = System.Drawing.Color.MidnightBlue
        Me.lblAlphabetic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlphabetic.ForeColor = System.Drawing.Color.White
        Me.lblAlphabetic.Location = New System.Drawing.Point(0, 12)
        Me.lblAlphabetic.Name = "lblAlphabetic"
        Me.lblAlphabetic.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblAlphabetic.Size = New System.Drawing.Size(218, 20)
        Me.lblAlphabetic.TabIndex = 4
        Me.lblAlphabetic.Text = "Alphabetic symbols"
        '
        'pnlLeft
        '
        Me.pnlLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlLeft.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlLeft.Controls.Add(Me.tabIPA)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 51)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(175, 481)
        Me.pnlLeft.TabIndex = 9
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 554)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.MinimumSize = New System.Drawing.Size(800, 539)
        Me.Name = "frmEditor"
        Me.Text = "frmEditor"
        Me.TransparencyKey = System.Drawing.Color.Empty
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.tabIPA.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlLeft.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
