<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutKidsMivoBexWikiversityBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KidsMivoBexWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MoreEncyclopediasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YEncyclopediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KidsConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EncyclopediacomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferenceDeskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HeartCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EncartaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BritanicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WebBibleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CondensedBiblicalCyclopediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MickeyMouseClubhouseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShapeAndColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpellingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimeMoneyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.wWeb = New System.Windows.Forms.WebBrowser
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.cmdRefresh = New System.Windows.Forms.Button
        Me.cmdHome = New System.Windows.Forms.Button
        Me.cmdStop = New System.Windows.Forms.Button
        Me.cmdForward = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnWordPuzzles = New System.Windows.Forms.Button
        Me.btnClock = New System.Windows.Forms.Button
        Me.btnNumbersCounting = New System.Windows.Forms.Button
        Me.btnMoney = New System.Windows.Forms.Button
        Me.btnMathPractice = New System.Windows.Forms.Button
        Me.btnMathFacts = New System.Windows.Forms.Button
        Me.btnLogicPuzzlers = New System.Windows.Forms.Button
        Me.btnAlphabetsLetters = New System.Windows.Forms.Button
        Me.btn4th6thgrade = New System.Windows.Forms.Button
        Me.btn1st3rdgrade = New System.Windows.Forms.Button
        Me.btnPreSchoolKindergarten = New System.Windows.Forms.Button
        Me.lbCaption = New System.Windows.Forms.Label
        Me.cboURL = New System.Windows.Forms.ComboBox
        Me.cmdGo = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem, Me.MoreEncyclopediasToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(967, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutKidsMivoBexWikiversityBrowserToolStripMenuItem, Me.KidsMivoBexWebsiteToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutKidsMivoBexWikiversityBrowserToolStripMenuItem
        '
        Me.AboutKidsMivoBexWikiversityBrowserToolStripMenuItem.Name = "AboutKidsMivoBexWikiversityBrowserToolStripMenuItem"
        Me.AboutKidsMivoBexWikiversityBrowserToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.AboutKidsMivoBexWikiversityBrowserToolStripMenuItem.Text = "&About Kids MivoBex Learning Planet Browser"
        '
        'KidsMivoBexWebsiteToolStripMenuItem
        '
        Me.KidsMivoBexWebsiteToolStripMenuItem.Name = "KidsMivoBexWebsiteToolStripMenuItem"
        Me.KidsMivoBexWebsiteToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.KidsMivoBexWebsiteToolStripMenuItem.Text = "&Kids MivoBex Website"
        '
        'MoreEncyclopediasToolStripMenuItem
        '
        Me.MoreEncyclopediasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YEncyclopediaToolStripMenuItem, Me.KidsConnectToolStripMenuItem, Me.EncyclopediacomToolStripMenuItem, Me.ReferenceDeskToolStripMenuItem, Me.HeartCenterToolStripMenuItem, Me.EncartaToolStripMenuItem, Me.BritanicaToolStripMenuItem, Me.WebBibleToolStripMenuItem, Me.CondensedBiblicalCyclopediaToolStripMenuItem, Me.MickeyMouseClubhouseToolStripMenuItem, Me.ShapeAndColorsToolStripMenuItem, Me.SpellingToolStripMenuItem, Me.TimeMoneyToolStripMenuItem})
        Me.MoreEncyclopediasToolStripMenuItem.Name = "MoreEncyclopediasToolStripMenuItem"
        Me.MoreEncyclopediasToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.MoreEncyclopediasToolStripMenuItem.Text = "&More Learning"
        '
        'YEncyclopediaToolStripMenuItem
        '
        Me.YEncyclopediaToolStripMenuItem.Name = "YEncyclopediaToolStripMenuItem"
        Me.YEncyclopediaToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.YEncyclopediaToolStripMenuItem.Text = "&123's"
        '
        'KidsConnectToolStripMenuItem
        '
        Me.KidsConnectToolStripMenuItem.Name = "KidsConnectToolStripMenuItem"
        Me.KidsConnectToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.KidsConnectToolStripMenuItem.Text = "&ABCs"
        '
        'EncyclopediacomToolStripMenuItem
        '
        Me.EncyclopediacomToolStripMenuItem.Name = "EncyclopediacomToolStripMenuItem"
        Me.EncyclopediacomToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.EncyclopediacomToolStripMenuItem.Text = "A&rcade"
        '
        'ReferenceDeskToolStripMenuItem
        '
        Me.ReferenceDeskToolStripMenuItem.Name = "ReferenceDeskToolStripMenuItem"
        Me.ReferenceDeskToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ReferenceDeskToolStripMenuItem.Text = "&Geography"
        '
        'HeartCenterToolStripMenuItem
        '
        Me.HeartCenterToolStripMenuItem.Name = "HeartCenterToolStripMenuItem"
        Me.HeartCenterToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.HeartCenterToolStripMenuItem.Text = "&History"
        '
        'EncartaToolStripMenuItem
        '
        Me.EncartaToolStripMenuItem.Name = "EncartaToolStripMenuItem"
        Me.EncartaToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.EncartaToolStripMenuItem.Text = "&Language Arts"
        '
        'BritanicaToolStripMenuItem
        '
        Me.BritanicaToolStripMenuItem.Name = "BritanicaToolStripMenuItem"
        Me.BritanicaToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.BritanicaToolStripMenuItem.Text = "&Math"
        '
        'WebBibleToolStripMenuItem
        '
        Me.WebBibleToolStripMenuItem.Name = "WebBibleToolStripMenuItem"
        Me.WebBibleToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.WebBibleToolStripMenuItem.Text = "&Phonics"
        '
        'CondensedBiblicalCyclopediaToolStripMenuItem
        '
        Me.CondensedBiblicalCyclopediaToolStripMenuItem.Name = "CondensedBiblicalCyclopediaToolStripMenuItem"
        Me.CondensedBiblicalCyclopediaToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.CondensedBiblicalCyclopediaToolStripMenuItem.Text = "R&eading"
        '
        'MickeyMouseClubhouseToolStripMenuItem
        '
        Me.MickeyMouseClubhouseToolStripMenuItem.Name = "MickeyMouseClubhouseToolStripMenuItem"
        Me.MickeyMouseClubhouseToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MickeyMouseClubhouseToolStripMenuItem.Text = "&Science"
        '
        'ShapeAndColorsToolStripMenuItem
        '
        Me.ShapeAndColorsToolStripMenuItem.Name = "ShapeAndColorsToolStripMenuItem"
        Me.ShapeAndColorsToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ShapeAndColorsToolStripMenuItem.Text = "Shape a&nd Colors"
        '
        'SpellingToolStripMenuItem
        '
        Me.SpellingToolStripMenuItem.Name = "SpellingToolStripMenuItem"
        Me.SpellingToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SpellingToolStripMenuItem.Text = "Spell&ing"
        '
        'TimeMoneyToolStripMenuItem
        '
        Me.TimeMoneyToolStripMenuItem.Name = "TimeMoneyToolStripMenuItem"
        Me.TimeMoneyToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.TimeMoneyToolStripMenuItem.Text = "Time / Mone&y"
        '
        'wWeb
        '
        Me.wWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.wWeb.Location = New System.Drawing.Point(107, 79)
        Me.wWeb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wWeb.Name = "wWeb"
        Me.wWeb.Size = New System.Drawing.Size(860, 591)
        Me.wWeb.TabIndex = 1
        Me.wWeb.Url = New System.Uri("http://www.learningplanet.com/index.asp", System.UriKind.Absolute)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.cmdRefresh)
        Me.GroupBox1.Controls.Add(Me.cmdHome)
        Me.GroupBox1.Controls.Add(Me.cmdStop)
        Me.GroupBox1.Controls.Add(Me.cmdForward)
        Me.GroupBox1.Controls.Add(Me.cmdBack)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(967, 46)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(461, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Loading Progress"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Red
        Me.ProgressBar1.Location = New System.Drawing.Point(556, 14)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(399, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 7
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Location = New System.Drawing.Point(336, 14)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(75, 23)
        Me.cmdRefresh.TabIndex = 9
        Me.cmdRefresh.Text = "&Refresh"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'cmdHome
        '
        Me.cmdHome.Location = New System.Drawing.Point(255, 14)
        Me.cmdHome.Name = "cmdHome"
        Me.cmdHome.Size = New System.Drawing.Size(75, 23)
        Me.cmdHome.TabIndex = 8
        Me.cmdHome.Text = "&Home"
        Me.cmdHome.UseVisualStyleBackColor = True
        '
        'cmdStop
        '
        Me.cmdStop.Location = New System.Drawing.Point(174, 14)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(75, 23)
        Me.cmdStop.TabIndex = 7
        Me.cmdStop.Text = "Sto&p"
        Me.cmdStop.UseVisualStyleBackColor = True
        '
        'cmdForward
        '
        Me.cmdForward.Location = New System.Drawing.Point(93, 14)
        Me.cmdForward.Name = "cmdForward"
        Me.cmdForward.Size = New System.Drawing.Size(75, 23)
        Me.cmdForward.TabIndex = 6
        Me.cmdForward.Text = "For&ward"
        Me.cmdForward.UseVisualStyleBackColor = True
        '
        'cmdBack
        '
        Me.cmdBack.Location = New System.Drawing.Point(12, 14)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(75, 23)
        Me.cmdBack.TabIndex = 5
        Me.cmdBack.Text = "&Back"
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnWordPuzzles)
        Me.GroupBox2.Controls.Add(Me.btnClock)
        Me.GroupBox2.Controls.Add(Me.btnNumbersCounting)
        Me.GroupBox2.Controls.Add(Me.btnMoney)
        Me.GroupBox2.Controls.Add(Me.btnMathPractice)
        Me.GroupBox2.Controls.Add(Me.btnMathFacts)
        Me.GroupBox2.Controls.Add(Me.btnLogicPuzzlers)
        Me.GroupBox2.Controls.Add(Me.btnAlphabetsLetters)
        Me.GroupBox2.Controls.Add(Me.btn4th6thgrade)
        Me.GroupBox2.Controls.Add(Me.btn1st3rdgrade)
        Me.GroupBox2.Controls.Add(Me.btnPreSchoolKindergarten)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 79)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(101, 591)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fun -n- Games"
        '
        'btnWordPuzzles
        '
        Me.btnWordPuzzles.Location = New System.Drawing.Point(12, 519)
        Me.btnWordPuzzles.Name = "btnWordPuzzles"
        Me.btnWordPuzzles.Size = New System.Drawing.Size(75, 44)
        Me.btnWordPuzzles.TabIndex = 10
        Me.btnWordPuzzles.Text = "Word Puzzles"
        Me.btnWordPuzzles.UseVisualStyleBackColor = True
        '
        'btnClock
        '
        Me.btnClock.Location = New System.Drawing.Point(12, 469)
        Me.btnClock.Name = "btnClock"
        Me.btnClock.Size = New System.Drawing.Size(75, 44)
        Me.btnClock.TabIndex = 9
        Me.btnClock.Text = "Time + Clock"
        Me.btnClock.UseVisualStyleBackColor = True
        '
        'btnNumbersCounting
        '
        Me.btnNumbersCounting.Location = New System.Drawing.Point(12, 419)
        Me.btnNumbersCounting.Name = "btnNumbersCounting"
        Me.btnNumbersCounting.Size = New System.Drawing.Size(75, 44)
        Me.btnNumbersCounting.TabIndex = 8
        Me.btnNumbersCounting.Text = "Numbers + Counting"
        Me.btnNumbersCounting.UseVisualStyleBackColor = True
        '
        'btnMoney
        '
        Me.btnMoney.Location = New System.Drawing.Point(12, 369)
        Me.btnMoney.Name = "btnMoney"
        Me.btnMoney.Size = New System.Drawing.Size(75, 44)
        Me.btnMoney.TabIndex = 7
        Me.btnMoney.Text = "Money"
        Me.btnMoney.UseVisualStyleBackColor = True
        '
        'btnMathPractice
        '
        Me.btnMathPractice.Location = New System.Drawing.Point(12, 319)
        Me.btnMathPractice.Name = "btnMathPractice"
        Me.btnMathPractice.Size = New System.Drawing.Size(75, 44)
        Me.btnMathPractice.TabIndex = 6
        Me.btnMathPractice.Text = "Math Practice"
        Me.btnMathPractice.UseVisualStyleBackColor = True
        '
        'btnMathFacts
        '
        Me.btnMathFacts.Location = New System.Drawing.Point(12, 269)
        Me.btnMathFacts.Name = "btnMathFacts"
        Me.btnMathFacts.Size = New System.Drawing.Size(75, 44)
        Me.btnMathFacts.TabIndex = 5
        Me.btnMathFacts.Text = "Math Facts"
        Me.btnMathFacts.UseVisualStyleBackColor = True
        '
        'btnLogicPuzzlers
        '
        Me.btnLogicPuzzlers.Location = New System.Drawing.Point(12, 219)
        Me.btnLogicPuzzlers.Name = "btnLogicPuzzlers"
        Me.btnLogicPuzzlers.Size = New System.Drawing.Size(75, 44)
        Me.btnLogicPuzzlers.TabIndex = 4
        Me.btnLogicPuzzlers.Text = "Logic + Puzzlers"
        Me.btnLogicPuzzlers.UseVisualStyleBackColor = True
        '
        'btnAlphabetsLetters
        '
        Me.btnAlphabetsLetters.Location = New System.Drawing.Point(12, 169)
        Me.btnAlphabetsLetters.Name = "btnAlphabetsLetters"
        Me.btnAlphabetsLetters.Size = New System.Drawing.Size(75, 44)
        Me.btnAlphabetsLetters.TabIndex = 3
        Me.btnAlphabetsLetters.Text = "Alphabets + Letters"
        Me.btnAlphabetsLetters.UseVisualStyleBackColor = True
        '
        'btn4th6thgrade
        '
        Me.btn4th6thgrade.Location = New System.Drawing.Point(12, 119)
        Me.btn4th6thgrade.Name = "btn4th6thgrade"
        Me.btn4th6thgrade.Size = New System.Drawing.Size(75, 44)
        Me.btn4th6thgrade.TabIndex = 2
        Me.btn4th6thgrade.Text = "4th-6th grade"
        Me.btn4th6thgrade.UseVisualStyleBackColor = True
        '
        'btn1st3rdgrade
        '
        Me.btn1st3rdgrade.Location = New System.Drawing.Point(12, 69)
        Me.btn1st3rdgrade.Name = "btn1st3rdgrade"
        Me.btn1st3rdgrade.Size = New System.Drawing.Size(75, 44)
        Me.btn1st3rdgrade.TabIndex = 1
        Me.btn1st3rdgrade.Text = "1st - 3rd grade"
        Me.btn1st3rdgrade.UseVisualStyleBackColor = True
        '
        'btnPreSchoolKindergarten
        '
        Me.btnPreSchoolKindergarten.Location = New System.Drawing.Point(12, 19)
        Me.btnPreSchoolKindergarten.Name = "btnPreSchoolKindergarten"
        Me.btnPreSchoolKindergarten.Size = New System.Drawing.Size(75, 44)
        Me.btnPreSchoolKindergarten.TabIndex = 0
        Me.btnPreSchoolKindergarten.Text = "Pre-School - Kindergarten"
        Me.btnPreSchoolKindergarten.UseVisualStyleBackColor = True
        '
        'lbCaption
        '
        Me.lbCaption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbCaption.AutoSize = True
        Me.lbCaption.Location = New System.Drawing.Point(461, 5)
        Me.lbCaption.Name = "lbCaption"
        Me.lbCaption.Size = New System.Drawing.Size(45, 13)
        Me.lbCaption.TabIndex = 4
        Me.lbCaption.Text = "Address"
        '
        'cboURL
        '
        Me.cboURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboURL.FormattingEnabled = True
        Me.cboURL.Location = New System.Drawing.Point(556, 2)
        Me.cboURL.Name = "cboURL"
        Me.cboURL.Size = New System.Drawing.Size(318, 21)
        Me.cboURL.TabIndex = 5
        '
        'cmdGo
        '
        Me.cmdGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGo.Location = New System.Drawing.Point(880, 2)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(75, 19)
        Me.cmdGo.TabIndex = 6
        Me.cmdGo.Text = "Go!"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 673)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.cboURL)
        Me.Controls.Add(Me.lbCaption)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.wWeb)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kids MivoBex Learning Planet Browser"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutKidsMivoBexWikiversityBrowserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KidsMivoBexWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents wWeb As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdStop As System.Windows.Forms.Button
    Friend WithEvents cmdForward As System.Windows.Forms.Button
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents lbCaption As System.Windows.Forms.Label
    Friend WithEvents cmdHome As System.Windows.Forms.Button
    Friend WithEvents cboURL As System.Windows.Forms.ComboBox
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnWordPuzzles As System.Windows.Forms.Button
    Friend WithEvents btnClock As System.Windows.Forms.Button
    Friend WithEvents btnNumbersCounting As System.Windows.Forms.Button
    Friend WithEvents btnMoney As System.Windows.Forms.Button
    Friend WithEvents btnMathPractice As System.Windows.Forms.Button
    Friend WithEvents btnMathFacts As System.Windows.Forms.Button
    Friend WithEvents btnLogicPuzzlers As System.Windows.Forms.Button
    Friend WithEvents btnAlphabetsLetters As System.Windows.Forms.Button
    Friend WithEvents btn4th6thgrade As System.Windows.Forms.Button
    Friend WithEvents btn1st3rdgrade As System.Windows.Forms.Button
    Friend WithEvents btnPreSchoolKindergarten As System.Windows.Forms.Button
    Friend WithEvents MoreEncyclopediasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YEncyclopediaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KidsConnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EncyclopediacomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferenceDeskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeartCenterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EncartaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BritanicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBibleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CondensedBiblicalCyclopediaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MickeyMouseClubhouseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShapeAndColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpellingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeMoneyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
