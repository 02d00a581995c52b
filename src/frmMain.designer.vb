Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnPPre = New System.Windows.Forms.Button
        Me.btnPNext = New System.Windows.Forms.Button
        Me.rtfProclamation = New System.Windows.Forms.RichTextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnGlosSearch = New System.Windows.Forms.Button
        Me.txtGlosSearch = New System.Windows.Forms.TextBox
        Me.rtfGlossary = New System.Windows.Forms.RichTextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnIntroFind = New System.Windows.Forms.Button
        Me.wbIntroduction = New System.Windows.Forms.WebBrowser
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Button16 = New System.Windows.Forms.Button
        Me.btnVoice = New System.Windows.Forms.Button
        Me.LstSuggest = New System.Windows.Forms.ListBox
        Me.lbl_warning = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblsum = New System.Windows.Forms.Label
        Me.lbloccurs = New System.Windows.Forms.Label
        Me.RTFbox = New System.Windows.Forms.RichTextBox
        Me.sideview = New System.Windows.Forms.TreeView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblSearchIn = New System.Windows.Forms.Label
        Me.cmbSearchArea2 = New System.Windows.Forms.ComboBox
        Me.cmbSearchArea = New System.Windows.Forms.ComboBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.chkIgnoreSpec = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkSScope = New System.Windows.Forms.ComboBox
        Me.chkWhole = New System.Windows.Forms.CheckBox
        Me.chkCase = New System.Windows.Forms.CheckBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.btnGo = New System.Windows.Forms.Button
        Me.txtSuraBox = New System.Windows.Forms.ComboBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnAppSearch = New System.Windows.Forms.Button
        Me.txtAppSearch = New System.Windows.Forms.TextBox
        Me.AppSideView = New System.Windows.Forms.TreeView
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbApp = New System.Windows.Forms.ComboBox
        Me.btnAppFind = New System.Windows.Forms.Button
        Me.wbApp = New System.Windows.Forms.WebBrowser
        Me.popupQRTF = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectAllTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CopyWithFormattingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyUnformattedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.JumpToVerseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SearchSelectedWordPhraseInQuranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetDictionaryMeaningFromToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Button7 = New System.Windows.Forms.Button
        Me.txtIndexSearch = New System.Windows.Forms.TextBox
        Me.rtfIndex = New System.Windows.Forms.RichTextBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.tbTools = New System.Windows.Forms.TabControl
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.Label15 = New System.Windows.Forms.Label
        Me.wbConcord = New System.Windows.Forms.WebBrowser
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.cmbConcordance = New System.Windows.Forms.ComboBox
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.rtfRes2 = New System.Windows.Forms.RichTextBox
        Me.rtfRes1 = New System.Windows.Forms.RichTextBox
        Me.btnClearNumDiv = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.rtfNum = New System.Windows.Forms.RichTextBox
        Me.lstNumDiv = New System.Windows.Forms.ListBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.wbTutorial = New System.Windows.Forms.WebBrowser
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.imgColor = New System.Windows.Forms.PictureBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.cmdSApply = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Subtitle1Line = New System.Windows.Forms.CheckBox
        Me.ToggleFN = New System.Windows.Forms.CheckBox
        Me.txtIntraBLines = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtInterBLines = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtNoOfVerses = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbHColor = New System.Windows.Forms.ComboBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtNotesSize = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtFNSize = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtVerseSize = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbFontName = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbLanguage = New System.Windows.Forms.ComboBox
        Me.QEIL = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.sfd1 = New System.Windows.Forms.SaveFileDialog
        Me.dlgColor = New System.Windows.Forms.ColorDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.popupQRTF.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.tbTools.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.imgColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.TabPage1)
        Me.tbMain.Controls.Add(Me.TabPage2)
        Me.tbMain.Controls.Add(Me.TabPage3)
        Me.tbMain.Controls.Add(Me.TabPage4)
        Me.tbMain.Controls.Add(Me.TabPage5)
        Me.tbMain.Controls.Add(Me.TabPage6)
        Me.tbMain.Controls.Add(Me.TabPage10)
        Me.tbMain.Controls.Add(Me.TabPage9)
        Me.tbMain.Controls.Add(Me.TabPage8)
        Me.tbMain.Controls.Add(Me.TabPage7)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMain.ImageList = Me.QEIL
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.Padding = New System.Drawing.Point(19, 6)
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(1214, 613)
        Me.tbMain.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.btnPPre)
        Me.TabPage1.Controls.Add(Me.btnPNext)
        Me.TabPage1.Controls.Add(Me.rtfProclamation)
        Me.TabPage1.Location = New System.Drawing.Point(4, 37)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Proclamation"
        '
        'btnPPre
        '
        Me.btnPPre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPPre.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnPPre.Enabled = False
        Me.btnPPre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPPre.Location = New System.Drawing.Point(1073, 530)
        Me.btnPPre.Name = "btnPPre"
        Me.btnPPre.Size = New System.Drawing.Size(40, 35)
        Me.btnPPre.TabIndex = 2
        Me.btnPPre.Text = "<"
        Me.btnPPre.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPPre.UseVisualStyleBackColor = False
        '
        'btnPNext
        '
        Me.btnPNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPNext.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnPNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPNext.Location = New System.Drawing.Point(1112, 530)
        Me.btnPNext.Name = "btnPNext"
        Me.btnPNext.Size = New System.Drawing.Size(40, 35)
        Me.btnPNext.TabIndex = 1
        Me.btnPNext.Text = ">"
        Me.btnPNext.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPNext.UseVisualStyleBackColor = False
        '
        'rtfProclamation
        '
        Me.rtfProclamation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rtfProclamation.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtfProclamation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfProclamation.Location = New System.Drawing.Point(30, 29)
        Me.rtfProclamation.Name = "rtfProclamation"
        Me.rtfProclamation.ReadOnly = True
        Me.rtfProclamation.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfProclamation.Size = New System.Drawing.Size(1119, 481)
        Me.rtfProclamation.TabIndex = 0
        Me.rtfProclamation.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.btnGlosSearch)
        Me.TabPage2.Controls.Add(Me.txtGlosSearch)
        Me.TabPage2.Controls.Add(Me.rtfGlossary)
        Me.TabPage2.Location = New System.Drawing.Point(4, 37)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Glossary"
        '
        'btnGlosSearch
        '
        Me.btnGlosSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGlosSearch.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGlosSearch.Location = New System.Drawing.Point(1082, 6)
        Me.btnGlosSearch.Name = "btnGlosSearch"
        Me.btnGlosSearch.Size = New System.Drawing.Size(88, 26)
        Me.btnGlosSearch.TabIndex = 3
        Me.btnGlosSearch.Text = "Search"
        Me.btnGlosSearch.UseVisualStyleBackColor = True
        Me.btnGlosSearch.Visible = False
        '
        'txtGlosSearch
        '
        Me.txtGlosSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGlosSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGlosSearch.Location = New System.Drawing.Point(814, 8)
        Me.txtGlosSearch.Name = "txtGlosSearch"
        Me.txtGlosSearch.Size = New System.Drawing.Size(271, 22)
        Me.txtGlosSearch.TabIndex = 2
        Me.txtGlosSearch.Visible = False
        '
        'rtfGlossary
        '
        Me.rtfGlossary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rtfGlossary.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtfGlossary.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfGlossary.Location = New System.Drawing.Point(32, 33)
        Me.rtfGlossary.Name = "rtfGlossary"
        Me.rtfGlossary.ReadOnly = True
        Me.rtfGlossary.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfGlossary.Size = New System.Drawing.Size(1138, 506)
        Me.rtfGlossary.TabIndex = 1
        Me.rtfGlossary.Text = ""
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.btnIntroFind)
        Me.TabPage3.Controls.Add(Me.wbIntroduction)
        Me.TabPage3.Location = New System.Drawing.Point(4, 37)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Introduction"
        '
        'btnIntroFind
        '
        Me.btnIntroFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIntroFind.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnIntroFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIntroFind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIntroFind.Location = New System.Drawing.Point(1052, 13)
        Me.btnIntroFind.Name = "btnIntroFind"
        Me.btnIntroFind.Size = New System.Drawing.Size(118, 25)
        Me.btnIntroFind.TabIndex = 2
        Me.btnIntroFind.Text = "Find Text"
        Me.btnIntroFind.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnIntroFind.UseVisualStyleBackColor = False
        '
        'wbIntroduction
        '
        Me.wbIntroduction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.wbIntroduction.Location = New System.Drawing.Point(32, 44)
        Me.wbIntroduction.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbIntroduction.Name = "wbIntroduction"
        Me.wbIntroduction.Size = New System.Drawing.Size(1138, 473)
        Me.wbIntroduction.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.Button16)
        Me.TabPage4.Controls.Add(Me.btnVoice)
        Me.TabPage4.Controls.Add(Me.LstSuggest)
        Me.TabPage4.Controls.Add(Me.lbl_warning)
        Me.TabPage4.Controls.Add(Me.Button5)
        Me.TabPage4.Controls.Add(Me.Button4)
        Me.TabPage4.Controls.Add(Me.Button3)
        Me.TabPage4.Controls.Add(Me.StatusStrip1)
        Me.TabPage4.Controls.Add(Me.Button11)
        Me.TabPage4.Controls.Add(Me.Button10)
        Me.TabPage4.Controls.Add(Me.Button9)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.sideview)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 37)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Explore Quran"
        '
        'Button16
        '
        Me.Button16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button16.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(15, 510)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(141, 25)
        Me.Button16.TabIndex = 17
        Me.Button16.Text = "My Notes/Topics"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'btnVoice
        '
        Me.btnVoice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnVoice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnVoice.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnVoice.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVoice.Location = New System.Drawing.Point(15, 486)
        Me.btnVoice.Name = "btnVoice"
        Me.btnVoice.Size = New System.Drawing.Size(141, 25)
        Me.btnVoice.TabIndex = 16
        Me.btnVoice.Text = "Auto Read Verse"
        Me.btnVoice.UseVisualStyleBackColor = False
        '
        'LstSuggest
        '
        Me.LstSuggest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstSuggest.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstSuggest.FormattingEnabled = True
        Me.LstSuggest.ItemHeight = 18
        Me.LstSuggest.Location = New System.Drawing.Point(25, 66)
        Me.LstSuggest.Name = "LstSuggest"
        Me.LstSuggest.Size = New System.Drawing.Size(902, 166)
        Me.LstSuggest.TabIndex = 15
        Me.LstSuggest.Visible = False
        '
        'lbl_warning
        '
        Me.lbl_warning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_warning.AutoSize = True
        Me.lbl_warning.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_warning.ForeColor = System.Drawing.Color.Red
        Me.lbl_warning.Location = New System.Drawing.Point(483, 101)
        Me.lbl_warning.Name = "lbl_warning"
        Me.lbl_warning.Size = New System.Drawing.Size(79, 18)
        Me.lbl_warning.TabIndex = 12
        Me.lbl_warning.Text = "Please Wait"
        Me.lbl_warning.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_warning.Visible = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(15, 464)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(141, 25)
        Me.Button5.TabIndex = 11
        Me.Button5.Text = "Save Display"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(15, 442)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(141, 26)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Random Verse"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(15, 420)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(141, 25)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Bookmark Verse"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 550)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1206, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button11.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(15, 398)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(141, 25)
        Me.Button11.TabIndex = 7
        Me.Button11.Text = "Display Selected"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button10.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(83, 121)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(73, 25)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "Collapse All"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(15, 121)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(73, 25)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = "Expand All"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblsum)
        Me.GroupBox2.Controls.Add(Me.lbloccurs)
        Me.GroupBox2.Controls.Add(Me.RTFbox)
        Me.GroupBox2.Location = New System.Drawing.Point(172, 111)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1016, 425)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'lblsum
        '
        Me.lblsum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblsum.AutoSize = True
        Me.lblsum.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum.Location = New System.Drawing.Point(619, 400)
        Me.lblsum.Name = "lblsum"
        Me.lblsum.Size = New System.Drawing.Size(0, 18)
        Me.lblsum.TabIndex = 2
        '
        'lbloccurs
        '
        Me.lbloccurs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbloccurs.AutoSize = True
        Me.lbloccurs.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbloccurs.Location = New System.Drawing.Point(7, 400)
        Me.lbloccurs.Name = "lbloccurs"
        Me.lbloccurs.Size = New System.Drawing.Size(0, 18)
        Me.lbloccurs.TabIndex = 1
        '
        'RTFbox
        '
        Me.RTFbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.RTFbox.AutoWordSelection = True
        Me.RTFbox.ContextMenuStrip = Me.popupQRTF
        Me.RTFbox.BackColor = System.Drawing.Color.White
        Me.RTFbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTFbox.Location = New System.Drawing.Point(6, 16)
        Me.RTFbox.Name = "RTFbox"
        Me.RTFbox.ReadOnly = True
        Me.RTFbox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RTFbox.Size = New System.Drawing.Size(1004, 381)
        Me.RTFbox.TabIndex = 0
        Me.RTFbox.Text = ""
        '
        'sideview
        '
        Me.sideview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.sideview.BackColor = System.Drawing.Color.White
        Me.sideview.CheckBoxes = True
        Me.sideview.FullRowSelect = True
        Me.sideview.HideSelection = False
        Me.sideview.Location = New System.Drawing.Point(15, 145)
        Me.sideview.Name = "sideview"
        Me.sideview.Size = New System.Drawing.Size(141, 256)
        Me.sideview.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lblSearchIn)
        Me.GroupBox1.Controls.Add(Me.cmbSearchArea2)
        Me.GroupBox1.Controls.Add(Me.cmbSearchArea)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.chkIgnoreSpec)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkSScope)
        Me.GroupBox1.Controls.Add(Me.chkWhole)
        Me.GroupBox1.Controls.Add(Me.chkCase)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.btnGo)
        Me.GroupBox1.Controls.Add(Me.txtSuraBox)
        Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1170, 83)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose Sura from dropdown, or Jump to Sura:Verse, or Display Range as 10:15-15:12," & _
            " or Search for a word/phrase:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(159, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(21, 18)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "to"
        '
        'lblSearchIn
        '
        Me.lblSearchIn.AutoSize = True
        Me.lblSearchIn.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchIn.Location = New System.Drawing.Point(10, 56)
        Me.lblSearchIn.Name = "lblSearchIn"
        Me.lblSearchIn.Size = New System.Drawing.Size(69, 18)
        Me.lblSearchIn.TabIndex = 19
        Me.lblSearchIn.Text = "Search In:"
        '
        'cmbSearchArea2
        '
        Me.cmbSearchArea2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchArea2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSearchArea2.FormattingEnabled = True
        Me.cmbSearchArea2.Items.AddRange(New Object() {"Sura 1", "Sura 2", "Sura 3", "Sura 4", "Sura 5", "Sura 6", "Sura 7", "Sura 8", "Sura 9", "Sura 10", "Sura 11", "Sura 12", "Sura 13", "Sura 14", "Sura 15", "Sura 16", "Sura 17", "Sura 18", "Sura 19", "Sura 20", "Sura 21", "Sura 22", "Sura 23", "Sura 24", "Sura 25", "Sura 26", "Sura 27", "Sura 28", "Sura 29", "Sura 30", "Sura 31", "Sura 32", "Sura 33", "Sura 34", "Sura 35", "Sura 36", "Sura 37", "Sura 38", "Sura 39", "Sura 40", "Sura 41", "Sura 42", "Sura 43", "Sura 44", "Sura 45", "Sura 46", "Sura 47", "Sura 48", "Sura 49", "Sura 50", "Sura 51", "Sura 52", "Sura 53", "Sura 54", "Sura 55", "Sura 56", "Sura 57", "Sura 58", "Sura 59", "Sura 60", "Sura 61", "Sura 62", "Sura 63", "Sura 64", "Sura 65", "Sura 66", "Sura 67", "Sura 68", "Sura 69", "Sura 70", "Sura 71", "Sura 72", "Sura 73", "Sura 74", "Sura 75", "Sura 76", "Sura 77", "Sura 78", "Sura 79", "Sura 80", "Sura 81", "Sura 82", "Sura 83", "Sura 84", "Sura 85", "Sura 86", "Sura 87", "Sura 88", "Sura 89", "Sura 90", "Sura 91", "Sura 92", "Sura 93", "Sura 94", "Sura 95", "Sura 96", "Sura 97", "Sura 98", "Sura 99", "Sura 100", "Sura 101", "Sura 102", "Sura 103", "Sura 104", "Sura 105", "Sura 106", "Sura 107", "Sura 108", "Sura 109", "Sura 110", "Sura 111", "Sura 112", "Sura 113", "Sura 114"})
        Me.cmbSearchArea2.Location = New System.Drawing.Point(183, 52)
        Me.cmbSearchArea2.Name = "cmbSearchArea2"
        Me.cmbSearchArea2.Size = New System.Drawing.Size(80, 26)
        Me.cmbSearchArea2.TabIndex = 18
        '
        'cmbSearchArea
        '
        Me.cmbSearchArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchArea.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSearchArea.FormattingEnabled = True
        Me.cmbSearchArea.Items.AddRange(New Object() {"Sura 1", "Sura 2", "Sura 3", "Sura 4", "Sura 5", "Sura 6", "Sura 7", "Sura 8", "Sura 9", "Sura 10", "Sura 11", "Sura 12", "Sura 13", "Sura 14", "Sura 15", "Sura 16", "Sura 17", "Sura 18", "Sura 19", "Sura 20", "Sura 21", "Sura 22", "Sura 23", "Sura 24", "Sura 25", "Sura 26", "Sura 27", "Sura 28", "Sura 29", "Sura 30", "Sura 31", "Sura 32", "Sura 33", "Sura 34", "Sura 35", "Sura 36", "Sura 37", "Sura 38", "Sura 39", "Sura 40", "Sura 41", "Sura 42", "Sura 43", "Sura 44", "Sura 45", "Sura 46", "Sura 47", "Sura 48", "Sura 49", "Sura 50", "Sura 51", "Sura 52", "Sura 53", "Sura 54", "Sura 55", "Sura 56", "Sura 57", "Sura 58", "Sura 59", "Sura 60", "Sura 61", "Sura 62", "Sura 63", "Sura 64", "Sura 65", "Sura 66", "Sura 67", "Sura 68", "Sura 69", "Sura 70", "Sura 71", "Sura 72", "Sura 73", "Sura 74", "Sura 75", "Sura 76", "Sura 77", "Sura 78", "Sura 79", "Sura 80", "Sura 81", "Sura 82", "Sura 83", "Sura 84", "Sura 85", "Sura 86", "Sura 87", "Sura 88", "Sura 89", "Sura 90", "Sura 91", "Sura 92", "Sura 93", "Sura 94", "Sura 95", "Sura 96", "Sura 97", "Sura 98", "Sura 99", "Sura 100", "Sura 101", "Sura 102", "Sura 103", "Sura 104", "Sura 105", "Sura 106", "Sura 107", "Sura 108", "Sura 109", "Sura 110", "Sura 111", "Sura 112", "Sura 113", "Sura 114"})
        Me.cmbSearchArea.Location = New System.Drawing.Point(79, 52)
        Me.cmbSearchArea.Name = "cmbSearchArea"
        Me.cmbSearchArea.Size = New System.Drawing.Size(80, 26)
        Me.cmbSearchArea.TabIndex = 11
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(982, 53)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(105, 24)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "Stop Highlight"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(1093, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(71, 55)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Show in Editable Window"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'chkIgnoreSpec
        '
        Me.chkIgnoreSpec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkIgnoreSpec.AutoSize = True
        Me.chkIgnoreSpec.Location = New System.Drawing.Point(304, 55)
        Me.chkIgnoreSpec.Name = "chkIgnoreSpec"
        Me.chkIgnoreSpec.Size = New System.Drawing.Size(146, 22)
        Me.chkIgnoreSpec.TabIndex = 9
        Me.chkIgnoreSpec.Text = "Ignore Special Char"
        Me.chkIgnoreSpec.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(724, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 18)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Search Scope:"
        '
        'chkSScope
        '
        Me.chkSScope.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSScope.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chkSScope.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSScope.FormattingEnabled = True
        Me.chkSScope.Items.AddRange(New Object() {"Exact Text", "Any Word", "All Word(s)"})
        Me.chkSScope.Location = New System.Drawing.Point(818, 55)
        Me.chkSScope.Name = "chkSScope"
        Me.chkSScope.Size = New System.Drawing.Size(94, 24)
        Me.chkSScope.TabIndex = 7
        '
        'chkWhole
        '
        Me.chkWhole.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkWhole.AutoSize = True
        Me.chkWhole.Location = New System.Drawing.Point(455, 55)
        Me.chkWhole.Name = "chkWhole"
        Me.chkWhole.Size = New System.Drawing.Size(148, 22)
        Me.chkWhole.TabIndex = 6
        Me.chkWhole.Text = "Match Whole Words"
        Me.chkWhole.UseVisualStyleBackColor = True
        '
        'chkCase
        '
        Me.chkCase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCase.AutoSize = True
        Me.chkCase.Location = New System.Drawing.Point(615, 55)
        Me.chkCase.Name = "chkCase"
        Me.chkCase.Size = New System.Drawing.Size(97, 22)
        Me.chkCase.TabIndex = 5
        Me.chkCase.Text = "Letter case"
        Me.chkCase.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(982, 23)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(105, 25)
        Me.Button14.TabIndex = 4
        Me.Button14.Text = "Highlight Word"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'btnGo
        '
        Me.btnGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnGo.Location = New System.Drawing.Point(916, 22)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(62, 57)
        Me.btnGo.TabIndex = 1
        Me.btnGo.Text = "Go!"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'txtSuraBox
        '
        Me.txtSuraBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSuraBox.FormattingEnabled = True
        Me.txtSuraBox.Items.AddRange(New Object() {"Sura 1:  The Key (Al-Fãtehah)", "Sura 2:  The Heifer (Al-Baqarah)", "Sura 3:  The Amramites (Ãli-‘Imrãn)", "Sura 4:  Women (Al-Nesã’)", "Sura 5:  The Feast (Al-Mã’edah)", "Sura 6:  Livestock (Al-An ‘ãm)", "Sura 7:  The Purgatory (Al-A‘arãf)", "Sura 8:  The Spoils of War (Al-Anfãl)", "Sura 9:  Ultimatum (Barã’ah)", "Sura 10:  Jonah (Younus)", "Sura 11:  Hûd (Hûd)", "Sura 12:  Joseph (Yousuf)", "Sura 13:  Thunder (Al-Ra‘ad)", "Sura 14:  Abraham (Ibrahîm)", "Sura 15:  Al-Hijr Valley (Al-Hijr)", "Sura 16:  The Bee (Al-Nahl)", "Sura 17:  The Children of Israel (Banî Israel)", "Sura 18:  The Cave (Al-Kahf)", "Sura 19:  Mary (Maryam)", "Sura 20:  T.H. (TãHã)", "Sura 21:  The Prophets (Al-Anbyã’)", "Sura 22:  Pilgrimage (Al-Hajj)", "Sura 23:  The Believers (Al-Mu’minûn)", "Sura 24:  Light (Al-Noor)", "Sura 25:  The Statute Book (Al-Furqãn)", "Sura 26:  The Poets (Al-Shu‘arã’)", "Sura 27:  The Ant (Al-Naml)", "Sura 28:  History (Al-Qasas)", "Sura 29:  The Spider (Al-‘Ankaboot)", "Sura 30:  Romans (Al-Room)", "Sura 31:  Luqmãn (Luqmãn)", "Sura 32:  Prostration (Al-Sajdah)", "Sura 33:  The Parties (Al-Ahzãb)", "Sura 34:  Sheba (Saba’)", "Sura 35:  Initiator (Fãter)", "Sura 36:  Y.S. (YãSîn)", "Sura 37:  The Arrangers (Al-Sãffãt)", "Sura 38:  S. (Saad)", "Sura 39:  The Throngs (Al-Zumer)", "Sura 40:  Forgiver (Ghãfer)", "Sura 41:  Detailed (Fussilat)", "Sura 42:  Consultation (Al-Shoorã)", "Sura 43:  Ornaments (Al-Zukhruf)", "Sura 44:  Smoke (Al-Dukhãn)", "Sura 45:  Kneeling (Al-Jãtheyah)", "Sura 46:  The Dunes (Al-Ahqãf)", "Sura 47:  Muhammad", "Sura 48:  Victory (Al-Fatt-h)", "Sura 49:  The Walls (Al-Hujurãt)", "Sura 50:  Q. (Qãf)", "Sura 51:  Drivers of the Winds (Al-Dhãreyãt)", "Sura 52:  Mt. Sinai (Al-Toor)", "Sura 53:  The Stars (Al-Najm)", "Sura 54:  The Moon (Al-Qamar)", "Sura 55:  Most Gracious (Al-Rahmaan)", "Sura 56:  The Inevitable (Al-Waaqe‘ah)", "Sura 57:  Iron (Al-Hadeed)", "Sura 58:  The Debate (Al-Mujaadalah)", "Sura 59:  Exodus (Al-Hashr)", "Sura 60:  The Test (Al-Mumtahanah)", "Sura 61:  The Column (Al-Suff)", "Sura 62:  Friday (Al-Jumu‘ah)", "Sura 63:  The Hypocrites (Al-Munaafeqoon)", "Sura 64:  Mutual Blaming (Al-Taghaabun)", "Sura 65:  Divorce (Al-Talaaq)", "Sura 66:  Prohibition (Al-Tahreem)", "Sura 67:  Kingship (Al-Mulk)", "Sura 68:  The Pen (Al-Qalam)", "Sura 69:  Incontestable (Al-Haaqqah)", "Sura 70:  The Heights (Al-Ma‘aarej)", "Sura 71:  Noah", "Sura 72:  Jinns (Al-Jinn)", "Sura 73:  Cloaked (Al-Muzzammil)", "Sura 74:  The Hidden Secret (Al-Muddath-thir)", "Sura 75:  Resurrection (Al-Qeyaamah)", "Sura 76:  The Human (Al-Insaan)", "Sura 77:  Dispatched (Al-Mursalaat)", "Sura 78:  The Event (Al-Naba’)", "Sura 79:  The Snatchers (Al-Naaze‘aat)", "Sura 80:  He Frowned (‘Abasa)", "Sura 81:  The Rolling (Al-Takweer)", "Sura 82:  The Shattering (Al-Infitaar)", "Sura 83:  The Cheaters (Al-Mutaffifeen)", "Sura 84:  The Rupture (Al-Inshiqaaq)", "Sura 85:  The Galaxies (Al-Burooj)", "Sura 86:  The Bright Star (Al-Taareq)", "Sura 87:  The Most High (Al-A‘alaa)", "Sura 88:  Overwhelming (Al-Ghaasheyah)", "Sura 89:  Dawn (Al-Fajr)", "Sura 90:  The Town (Al-Balad)", "Sura 91:  The Sun (Al-Shams)", "Sura 92:  The Night (Al-Layl)", "Sura 93:  The Forenoon (Al-Duhaa)", "Sura 94:  Cooling the Temper (Al-Sharrhh)", "Sura 95:  The Fig (Al-Teen)", "Sura 96:  The Embryo (Al-‘Alaq)", "Sura 97:  Destiny (Al-Qadr)", "Sura 98:  Proof (Al-Bayyinah)", "Sura 99:  The Quake (Al-Zalzalah)", "Sura 100:  The Gallopers (Al-‘Aadeyaat)", "Sura 101:  The Shocker (Al-Qaare‘ah)", "Sura 102:  Hoarding (Al-Takaathur)", "Sura 103:  The Afternoon (Al-‘Asr)", "Sura 104:  The Backbiter (Al-Humazah)", "Sura 105:  The Elephant (Al-Feel)", "Sura 106:  Quraish (The Quraish Tribe)", "Sura 107:  Charity (Al-Maa‘oon)", "Sura 108:  Bounty (Al-Kawthar)", "Sura 109:  The Disbelievers (Al-Kaaferoon)", "Sura 110:  Triumph (Al-Nassr)", "Sura 111:  Thorns (Al-Masad)", "Sura 112:  Absoluteness (Al-Ikhlaas)", "Sura 113:  Daybreak (Al-Falaq)", "Sura 114:  People (Al-Naas)"})
        Me.txtSuraBox.Location = New System.Drawing.Point(10, 22)
        Me.txtSuraBox.Name = "txtSuraBox"
        Me.txtSuraBox.Size = New System.Drawing.Size(902, 26)
        Me.txtSuraBox.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Controls.Add(Me.btnAppSearch)
        Me.TabPage5.Controls.Add(Me.txtAppSearch)
        Me.TabPage5.Controls.Add(Me.AppSideView)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Controls.Add(Me.btnAppFind)
        Me.TabPage5.Controls.Add(Me.wbApp)
        Me.TabPage5.Location = New System.Drawing.Point(4, 37)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Appendices"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(62, 110)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(146, 36)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Search Word/Phrase**" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Special Char Ignored)"
        '
        'btnAppSearch
        '
        Me.btnAppSearch.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnAppSearch.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAppSearch.Location = New System.Drawing.Point(32, 181)
        Me.btnAppSearch.Name = "btnAppSearch"
        Me.btnAppSearch.Size = New System.Drawing.Size(203, 26)
        Me.btnAppSearch.TabIndex = 2
        Me.btnAppSearch.Text = "Search across Appendices"
        Me.btnAppSearch.UseVisualStyleBackColor = True
        '
        'txtAppSearch
        '
        Me.txtAppSearch.Location = New System.Drawing.Point(35, 149)
        Me.txtAppSearch.Name = "txtAppSearch"
        Me.txtAppSearch.Size = New System.Drawing.Size(200, 26)
        Me.txtAppSearch.TabIndex = 7
        '
        'AppSideView
        '
        Me.AppSideView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AppSideView.BackColor = System.Drawing.Color.White
        Me.AppSideView.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppSideView.FullRowSelect = True
        Me.AppSideView.HideSelection = False
        Me.AppSideView.Location = New System.Drawing.Point(32, 213)
        Me.AppSideView.Name = "AppSideView"
        Me.AppSideView.Size = New System.Drawing.Size(203, 287)
        Me.AppSideView.TabIndex = 6
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.cmbApp)
        Me.GroupBox4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(32, 26)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1141, 69)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Choose Appendix from dropdown/Search for a word or phrase"
        '
        'cmbApp
        '
        Me.cmbApp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbApp.FormattingEnabled = True
        Me.cmbApp.Items.AddRange(New Object() {"01 :One of the Great Miracles [74:35] ", "02 :God’s Messenger of the Covenant ", "03 :We Made the Quran Easy [54:17] ", "04 :Why Was the Quran Revealed in Arabic? ", "05 :Heaven and Hell ", "06 :Greatness of God ", "07 :Why Were We Created ? ", "08 :The Myth of Intercession ", "09 :Abraham: Original Messenger of Islam ", "10 :God’s Usage of the Plural Tense ", "11 :The Day of Resurrection ", "12 :Role of the Prophet Muhammad ", "13 :The First Pillar of Islam (Submission): ""Laa Elaaha Ellaa Allah""(No god except God) ", "14 :Predestination ", "15 :Religious Duties: A Gift From God ", "16 :Dietary Prohibitions ", "17 :Death ", "18 :Quran: All You Need For Salvation ", "19 :Hadith & Sunna: Satanic Innovations ", "20 :Quran: Unlike Any Other Book ", "21 :Satan: Fallen Angel ", "22 :Jesus ", "23 :Chronological Sequence of Revelation ", "24 :Tampering With the Word of God ", "25 :End Of The World ", "26 :The Three Messengers of Islam ", "27 :Who Is Your God? ", "28 :Muhammad Wrote God’s Revelations With His Own Hand ", "29 :The Missing Basmalah ", "30 :Polygamy ", "31 :Evolution: Divinely Controlled ", "32 :The Crucial Age of 40 ", "33 :Why Did God Send A Messenger Now? ", "34 :Virginity ", "35 :Drugs & Alcohol ", "36 :What Price A Great Nation ", "37 :Criminal Justice ", "38 :19: The Creator’s Signature "})
        Me.cmbApp.Location = New System.Drawing.Point(20, 27)
        Me.cmbApp.Name = "cmbApp"
        Me.cmbApp.Size = New System.Drawing.Size(1098, 26)
        Me.cmbApp.TabIndex = 0
        '
        'btnAppFind
        '
        Me.btnAppFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAppFind.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAppFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAppFind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAppFind.Location = New System.Drawing.Point(32, 506)
        Me.btnAppFind.Name = "btnAppFind"
        Me.btnAppFind.Size = New System.Drawing.Size(203, 25)
        Me.btnAppFind.TabIndex = 4
        Me.btnAppFind.Text = "Find Text within Open Apendix"
        Me.btnAppFind.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAppFind.UseVisualStyleBackColor = False
        '
        'wbApp
        '
        Me.wbApp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.wbApp.ContextMenuStrip = Me.popupQRTF
        Me.wbApp.Location = New System.Drawing.Point(241, 110)
        Me.wbApp.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbApp.Name = "wbApp"
        Me.wbApp.Size = New System.Drawing.Size(932, 421)
        Me.wbApp.TabIndex = 3
        '
        'popupQRTF
        '
        Me.popupQRTF.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAllTextToolStripMenuItem, Me.ToolStripSeparator3, Me.CopyWithFormattingToolStripMenuItem, Me.ToolStripMenuItem1, Me.CopyUnformattedToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripSeparator1, Me.JumpToVerseToolStripMenuItem, Me.ToolStripSeparator2, Me.SearchSelectedWordPhraseInQuranToolStripMenuItem, Me.GetDictionaryMeaningFromToolStripMenuItem})
        Me.popupQRTF.Name = "popupQRTF"
        Me.popupQRTF.Size = New System.Drawing.Size(324, 198)
        '
        'SelectAllTextToolStripMenuItem
        '
        Me.SelectAllTextToolStripMenuItem.Name = "SelectAllTextToolStripMenuItem"
        Me.SelectAllTextToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.SelectAllTextToolStripMenuItem.Text = "Select All Text"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(320, 6)
        '
        'CopyWithFormattingToolStripMenuItem
        '
        Me.CopyWithFormattingToolStripMenuItem.Name = "CopyWithFormattingToolStripMenuItem"
        Me.CopyWithFormattingToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.CopyWithFormattingToolStripMenuItem.Text = "Copy Selected Text"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(323, 22)
        Me.ToolStripMenuItem1.Text = "Copy All Text"
        '
        'CopyUnformattedToolStripMenuItem
        '
        Me.CopyUnformattedToolStripMenuItem.Name = "CopyUnformattedToolStripMenuItem"
        Me.CopyUnformattedToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.CopyUnformattedToolStripMenuItem.Text = "Copy Selected (no formating)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(323, 22)
        Me.ToolStripMenuItem2.Text = "Copy All (no formating)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(320, 6)
        '
        'JumpToVerseToolStripMenuItem
        '
        Me.JumpToVerseToolStripMenuItem.Name = "JumpToVerseToolStripMenuItem"
        Me.JumpToVerseToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.JumpToVerseToolStripMenuItem.Text = "Jump to Verse selected by Cursor"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(320, 6)
        '
        'SearchSelectedWordPhraseInQuranToolStripMenuItem
        '
        Me.SearchSelectedWordPhraseInQuranToolStripMenuItem.Name = "SearchSelectedWordPhraseInQuranToolStripMenuItem"
        Me.SearchSelectedWordPhraseInQuranToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.SearchSelectedWordPhraseInQuranToolStripMenuItem.Text = "Search selected Word/Phrase in Quran"
        '
        'GetDictionaryMeaningFromToolStripMenuItem
        '
        Me.GetDictionaryMeaningFromToolStripMenuItem.Name = "GetDictionaryMeaningFromToolStripMenuItem"
        Me.GetDictionaryMeaningFromToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.GetDictionaryMeaningFromToolStripMenuItem.Text = "Get dictionary meaning from Merriam-Webster"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage6.Controls.Add(Me.Button7)
        Me.TabPage6.Controls.Add(Me.txtIndexSearch)
        Me.TabPage6.Controls.Add(Me.rtfIndex)
        Me.TabPage6.Location = New System.Drawing.Point(4, 37)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Index"
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(1080, 9)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(88, 26)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "Search"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'txtIndexSearch
        '
        Me.txtIndexSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIndexSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndexSearch.Location = New System.Drawing.Point(812, 11)
        Me.txtIndexSearch.Name = "txtIndexSearch"
        Me.txtIndexSearch.Size = New System.Drawing.Size(271, 22)
        Me.txtIndexSearch.TabIndex = 4
        Me.txtIndexSearch.Visible = False
        '
        'rtfIndex
        '
        Me.rtfIndex.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rtfIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rtfIndex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfIndex.Location = New System.Drawing.Point(32, 33)
        Me.rtfIndex.Name = "rtfIndex"
        Me.rtfIndex.ReadOnly = True
        Me.rtfIndex.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfIndex.Size = New System.Drawing.Size(1134, 506)
        Me.rtfIndex.TabIndex = 2
        Me.rtfIndex.Text = ""
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage10.Controls.Add(Me.tbTools)
        Me.TabPage10.Location = New System.Drawing.Point(4, 37)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage10.TabIndex = 11
        Me.TabPage10.Text = "Extras"
        '
        'tbTools
        '
        Me.tbTools.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tbTools.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbTools.Controls.Add(Me.TabPage11)
        Me.tbTools.Controls.Add(Me.TabPage12)
        Me.tbTools.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTools.Location = New System.Drawing.Point(18, 23)
        Me.tbTools.Multiline = True
        Me.tbTools.Name = "tbTools"
        Me.tbTools.SelectedIndex = 0
        Me.tbTools.Size = New System.Drawing.Size(1153, 524)
        Me.tbTools.TabIndex = 0
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label15)
        Me.TabPage11.Controls.Add(Me.wbConcord)
        Me.TabPage11.Controls.Add(Me.GroupBox11)
        Me.TabPage11.Location = New System.Drawing.Point(29, 4)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(1120, 516)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "Concordance"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(489, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(450, 18)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Concordance may take some time to load based on system performance"
        '
        'wbConcord
        '
        Me.wbConcord.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.wbConcord.ContextMenuStrip = Me.popupQRTF
        Me.wbConcord.Location = New System.Drawing.Point(13, 98)
        Me.wbConcord.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbConcord.Name = "wbConcord"
        Me.wbConcord.Size = New System.Drawing.Size(1087, 392)
        Me.wbConcord.TabIndex = 7
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.cmbConcordance)
        Me.GroupBox11.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(13, 17)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(459, 69)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Select the type of concordance to view:"
        '
        'cmbConcordance
        '
        Me.cmbConcordance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbConcordance.FormattingEnabled = True
        Me.cmbConcordance.Items.AddRange(New Object() {"Verse Concordance", "Subtitle Concordance", "Footnotes Condordance"})
        Me.cmbConcordance.Location = New System.Drawing.Point(20, 27)
        Me.cmbConcordance.Name = "cmbConcordance"
        Me.cmbConcordance.Size = New System.Drawing.Size(416, 26)
        Me.cmbConcordance.TabIndex = 0
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.rtfRes2)
        Me.TabPage12.Controls.Add(Me.rtfRes1)
        Me.TabPage12.Controls.Add(Me.btnClearNumDiv)
        Me.TabPage12.Controls.Add(Me.Button15)
        Me.TabPage12.Controls.Add(Me.Button13)
        Me.TabPage12.Controls.Add(Me.Label16)
        Me.TabPage12.Controls.Add(Me.Button8)
        Me.TabPage12.Controls.Add(Me.rtfNum)
        Me.TabPage12.Controls.Add(Me.lstNumDiv)
        Me.TabPage12.Location = New System.Drawing.Point(29, 4)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(1120, 516)
        Me.TabPage12.TabIndex = 1
        Me.TabPage12.Text = "Number Division"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'rtfRes2
        '
        Me.rtfRes2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtfRes2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfRes2.Location = New System.Drawing.Point(237, 424)
        Me.rtfRes2.Name = "rtfRes2"
        Me.rtfRes2.Size = New System.Drawing.Size(861, 70)
        Me.rtfRes2.TabIndex = 9
        Me.rtfRes2.Text = ""
        '
        'rtfRes1
        '
        Me.rtfRes1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtfRes1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfRes1.Location = New System.Drawing.Point(237, 327)
        Me.rtfRes1.Name = "rtfRes1"
        Me.rtfRes1.Size = New System.Drawing.Size(861, 89)
        Me.rtfRes1.TabIndex = 8
        Me.rtfRes1.Text = ""
        '
        'btnClearNumDiv
        '
        Me.btnClearNumDiv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearNumDiv.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearNumDiv.Location = New System.Drawing.Point(975, 291)
        Me.btnClearNumDiv.Name = "btnClearNumDiv"
        Me.btnClearNumDiv.Size = New System.Drawing.Size(123, 26)
        Me.btnClearNumDiv.TabIndex = 7
        Me.btnClearNumDiv.Text = "Clear Numbers"
        Me.btnClearNumDiv.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(377, 291)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(193, 26)
        Me.Button15.TabIndex = 6
        Me.Button15.Text = "Divide By Custom Number"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(237, 291)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(123, 26)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "Divide By 19"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(237, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(465, 18)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Enter Number below / Select Custom Number from the List box at the left:"
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(19, 18)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(190, 26)
        Me.Button8.TabIndex = 3
        Me.Button8.Text = "Details of Below Numbers"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'rtfNum
        '
        Me.rtfNum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtfNum.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfNum.Location = New System.Drawing.Point(237, 50)
        Me.rtfNum.Name = "rtfNum"
        Me.rtfNum.Size = New System.Drawing.Size(861, 231)
        Me.rtfNum.TabIndex = 2
        Me.rtfNum.Text = ""
        '
        'lstNumDiv
        '
        Me.lstNumDiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstNumDiv.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNumDiv.FormattingEnabled = True
        Me.lstNumDiv.ItemHeight = 20
        Me.lstNumDiv.Location = New System.Drawing.Point(19, 50)
        Me.lstNumDiv.Name = "lstNumDiv"
        Me.lstNumDiv.Size = New System.Drawing.Size(190, 444)
        Me.lstNumDiv.TabIndex = 0
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage9.Controls.Add(Me.wbTutorial)
        Me.TabPage9.Location = New System.Drawing.Point(4, 37)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = "Tutorial"
        '
        'wbTutorial
        '
        Me.wbTutorial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.wbTutorial.Location = New System.Drawing.Point(32, 50)
        Me.wbTutorial.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbTutorial.Name = "wbTutorial"
        Me.wbTutorial.Size = New System.Drawing.Size(1137, 473)
        Me.wbTutorial.TabIndex = 1
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage8.Controls.Add(Me.GroupBox3)
        Me.TabPage8.Location = New System.Drawing.Point(4, 37)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "About us"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(301, 118)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(605, 361)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(49, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(510, 197)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(45, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(514, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Copyright © 2013 Sample Center, Sample City, USA / Sample Press, Sample Town, India."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(188, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(228, 22)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Quran Explorer Beta Version"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage7.Controls.Add(Me.GroupBox9)
        Me.TabPage7.Location = New System.Drawing.Point(4, 37)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1206, 572)
        Me.TabPage7.TabIndex = 10
        Me.TabPage7.Text = "Settings"
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.cmdSApply)
        Me.GroupBox9.Controls.Add(Me.Button1)
        Me.GroupBox9.Controls.Add(Me.GroupBox8)
        Me.GroupBox9.Controls.Add(Me.GroupBox7)
        Me.GroupBox9.Controls.Add(Me.GroupBox6)
        Me.GroupBox9.Controls.Add(Me.GroupBox5)
        Me.GroupBox9.Location = New System.Drawing.Point(19, 34)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(906, 517)
        Me.GroupBox9.TabIndex = 9
        Me.GroupBox9.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.imgColor)
        Me.GroupBox10.Controls.Add(Me.Button12)
        Me.GroupBox10.Location = New System.Drawing.Point(461, 364)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(427, 82)
        Me.GroupBox10.TabIndex = 11
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Background Color"
        '
        'imgColor
        '
        Me.imgColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgColor.Location = New System.Drawing.Point(28, 30)
        Me.imgColor.Name = "imgColor"
        Me.imgColor.Size = New System.Drawing.Size(249, 37)
        Me.imgColor.TabIndex = 1
        Me.imgColor.TabStop = False
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(291, 29)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(116, 38)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "Select Color"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'cmdSApply
        '
        Me.cmdSApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSApply.Location = New System.Drawing.Point(722, 459)
        Me.cmdSApply.Name = "cmdSApply"
        Me.cmdSApply.Size = New System.Drawing.Size(166, 45)
        Me.cmdSApply.TabIndex = 14
        Me.cmdSApply.Text = "Apply"
        Me.cmdSApply.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(519, 459)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(166, 45)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Reset to default"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Subtitle1Line)
        Me.GroupBox8.Controls.Add(Me.ToggleFN)
        Me.GroupBox8.Controls.Add(Me.txtIntraBLines)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.txtInterBLines)
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.txtNoOfVerses)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(461, 23)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(427, 335)
        Me.GroupBox8.TabIndex = 12
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Additional Options"
        '
        'Subtitle1Line
        '
        Me.Subtitle1Line.AutoSize = True
        Me.Subtitle1Line.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitle1Line.Location = New System.Drawing.Point(26, 288)
        Me.Subtitle1Line.Name = "Subtitle1Line"
        Me.Subtitle1Line.Size = New System.Drawing.Size(198, 22)
        Me.Subtitle1Line.TabIndex = 15
        Me.Subtitle1Line.Text = "Show Subtitle in only one line"
        Me.Subtitle1Line.UseVisualStyleBackColor = True
        Me.Subtitle1Line.Visible = False
        '
        'ToggleFN
        '
        Me.ToggleFN.AutoSize = True
        Me.ToggleFN.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleFN.Location = New System.Drawing.Point(26, 250)
        Me.ToggleFN.Name = "ToggleFN"
        Me.ToggleFN.Size = New System.Drawing.Size(240, 22)
        Me.ToggleFN.TabIndex = 14
        Me.ToggleFN.Text = "Do not display footnotes with verses"
        Me.ToggleFN.UseVisualStyleBackColor = True
        Me.ToggleFN.Visible = False
        '
        'txtIntraBLines
        '
        Me.txtIntraBLines.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntraBLines.Location = New System.Drawing.Point(26, 196)
        Me.txtIntraBLines.Name = "txtIntraBLines"
        Me.txtIntraBLines.Size = New System.Drawing.Size(73, 23)
        Me.txtIntraBLines.TabIndex = 13
        Me.txtIntraBLines.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(23, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(384, 18)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Insert below mentioned blank lines between verse and footnote:"
        Me.Label14.Visible = False
        '
        'txtInterBLines
        '
        Me.txtInterBLines.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInterBLines.Location = New System.Drawing.Point(26, 132)
        Me.txtInterBLines.Name = "txtInterBLines"
        Me.txtInterBLines.Size = New System.Drawing.Size(73, 23)
        Me.txtInterBLines.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(23, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(281, 18)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Margin of blank lines between multiple verses:"
        '
        'txtNoOfVerses
        '
        Me.txtNoOfVerses.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoOfVerses.Location = New System.Drawing.Point(26, 71)
        Me.txtNoOfVerses.Name = "txtNoOfVerses"
        Me.txtNoOfVerses.Size = New System.Drawing.Size(73, 23)
        Me.txtNoOfVerses.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(23, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(394, 18)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Display below mentioned number of consecutive verses at a time:"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.cmbHColor)
        Me.GroupBox7.Location = New System.Drawing.Point(19, 364)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(398, 84)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Highlight Color"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(107, 22)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Select Color:"
        '
        'cmbHColor
        '
        Me.cmbHColor.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHColor.FormattingEnabled = True
        Me.cmbHColor.Items.AddRange(New Object() {"Yellow", "Aqua", "Chartreuse", "Orange"})
        Me.cmbHColor.Location = New System.Drawing.Point(142, 38)
        Me.cmbHColor.Name = "cmbHColor"
        Me.cmbHColor.Size = New System.Drawing.Size(226, 26)
        Me.cmbHColor.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtNotesSize)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.txtFNSize)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.txtVerseSize)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.cmbFontName)
        Me.GroupBox6.Location = New System.Drawing.Point(19, 132)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(398, 226)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Set Font for Verses"
        '
        'txtNotesSize
        '
        Me.txtNotesSize.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotesSize.Location = New System.Drawing.Point(213, 168)
        Me.txtNotesSize.Name = "txtNotesSize"
        Me.txtNotesSize.Size = New System.Drawing.Size(73, 23)
        Me.txtNotesSize.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(139, 169)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 18)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "My Notes:"
        '
        'txtFNSize
        '
        Me.txtFNSize.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFNSize.Location = New System.Drawing.Point(213, 139)
        Me.txtFNSize.Name = "txtFNSize"
        Me.txtFNSize.Size = New System.Drawing.Size(73, 23)
        Me.txtFNSize.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(139, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 18)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Footnotes:"
        '
        'txtVerseSize
        '
        Me.txtVerseSize.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerseSize.Location = New System.Drawing.Point(213, 110)
        Me.txtVerseSize.Name = "txtVerseSize"
        Me.txtVerseSize.Size = New System.Drawing.Size(73, 23)
        Me.txtVerseSize.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(139, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 18)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Verses:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 22)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Font Sizes"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 22)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Font Name:"
        '
        'cmbFontName
        '
        Me.cmbFontName.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFontName.FormattingEnabled = True
        Me.cmbFontName.Location = New System.Drawing.Point(124, 35)
        Me.cmbFontName.Name = "cmbFontName"
        Me.cmbFontName.Size = New System.Drawing.Size(244, 26)
        Me.cmbFontName.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.cmbLanguage)
        Me.GroupBox5.Location = New System.Drawing.Point(19, 23)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(398, 84)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Language Option"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(21, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(138, 22)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Select Language:"
        '
        'cmbLanguage
        '
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.FormattingEnabled = True
        Me.cmbLanguage.Items.AddRange(New Object() {"English"})
        Me.cmbLanguage.Location = New System.Drawing.Point(165, 37)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(203, 30)
        Me.cmbLanguage.TabIndex = 0
        '
        'QEIL
        '
        Me.QEIL.ImageStream = CType(resources.GetObject("QEIL.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.QEIL.TransparentColor = System.Drawing.Color.Transparent
        Me.QEIL.Images.SetKeyName(0, "settings_icon.gif")
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(245, 17)
        Me.ToolStripStatusLabel1.Text = "I seek refuge in God from satan the rejected..."
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(283, 17)
        Me.ToolStripStatusLabel4.Text = "In the name of GOD, Most Gracious, Most Merciful..."
        '
        'sfd1
        '
        Me.sfd1.Filter = "Richtext File (*.rtf)|*.rtf"
        Me.sfd1.Title = "Save to File"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1214, 613)
        Me.Controls.Add(Me.tbMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quran Explorer 4.1 (Beta Version for Testing)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tbMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.popupQRTF.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.tbTools.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.imgColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
