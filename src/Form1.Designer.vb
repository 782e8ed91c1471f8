<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetAllFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RetrieveMoneyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeepOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GreyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BetDaqToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BetfairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlueSquareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SportingOddsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VCBetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BetFredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WilliamHillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LadbrokesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StanJamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RalneZaRacingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubscriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.CKB1 = New System.Windows.Forms.CheckBox()
        Me.CKB2 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Size = New System.Drawing.Size(560, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ToolStripMenuItem1, Me.VisitToolStripMenuItem, Me.HelpToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.FileToolStripMenuItem.Text = "File"
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetAllFilesToolStripMenuItem, Me.ResetBankToolStripMenuItem, Me.AddToolStripMenuItem, Me.RetrieveMoneyToolStripMenuItem, Me.BackupToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ResetAllFilesToolStripMenuItem.Text = "Reset All Files"
        Me.ResetAllFilesToolStripMenuItem.Enabled = False
        Me.ResetBankToolStripMenuItem.Text = "Reset Bank"
        Me.ResetBankToolStripMenuItem.Enabled = False
        Me.AddToolStripMenuItem.Text = "Add Money"
        Me.AddToolStripMenuItem.Enabled = False
        Me.RetrieveMoneyToolStripMenuItem.Text = "Retrieve Money"
        Me.RetrieveMoneyToolStripMenuItem.Enabled = False
        Me.BackupToolStripMenuItem.Text = "Backup"
        Me.ExitToolStripMenuItem.Text = "Exit"
        Me.OptionsToolStripMenuItem.Text = "Options"
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KeepOnTopToolStripMenuItem, Me.ColourToolStripMenuItem})
        Me.KeepOnTopToolStripMenuItem.Text = "Keep On Top"
        Me.ColourToolStripMenuItem.Text = "Colour"
        Me.ColourToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlueToolStripMenuItem, Me.RedToolStripMenuItem, Me.GreenToolStripMenuItem, Me.GreyToolStripMenuItem})
        Me.BlueToolStripMenuItem.Text = "Blue"
        Me.RedToolStripMenuItem.Text = "Red"
        Me.GreenToolStripMenuItem.Text = "Green"
        Me.GreyToolStripMenuItem.Text = "Grey"
        Me.ToolStripMenuItem1.Text = "Bookmakers"
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.BetDaqToolStripMenuItem, Me.BetfairToolStripMenuItem, Me.BlueSquareToolStripMenuItem, Me.SportingOddsToolStripMenuItem, Me.VCBetToolStripMenuItem, Me.ToolStripMenuItem3, Me.BetFredToolStripMenuItem, Me.WilliamHillToolStripMenuItem, Me.LadbrokesToolStripMenuItem, Me.StanJamesToolStripMenuItem})
        Me.ToolStripMenuItem2.Text = "Bookmaker 56"
        Me.BetDaqToolStripMenuItem.Text = "BetDaq"
        Me.BetfairToolStripMenuItem.Text = "Betfair"
        Me.BlueSquareToolStripMenuItem.Text = "Blue Square"
        Me.SportingOddsToolStripMenuItem.Text = "Sporting Odds"
        Me.VCBetToolStripMenuItem.Text = "VC Bet"
        Me.ToolStripMenuItem3.Text = "Bookmaker 60"
        Me.BetFredToolStripMenuItem.Text = "BetFred"
        Me.WilliamHillToolStripMenuItem.Text = "William Hill"
        Me.LadbrokesToolStripMenuItem.Text = "Ladbrokes"
        Me.StanJamesToolStripMenuItem.Text = "Stan James"
        Me.VisitToolStripMenuItem.Text = "Visit"
        Me.VisitToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RalneZaRacingToolStripMenuItem, Me.ForumToolStripMenuItem, Me.SubscriptionToolStripMenuItem})
        Me.RalneZaRacingToolStripMenuItem.Text = "RalneZa Racing"
        Me.ForumToolStripMenuItem.Text = "Forum"
        Me.SubscriptionToolStripMenuItem.Text = "Subscription"
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.AboutToolStripMenuItem.Text = "About"
        Me.TabControl1.Location = New System.Drawing.Point(4, 28)
        Me.TabControl1.Size = New System.Drawing.Size(552, 408)
        Me.TabPage1.Text = "Bet"
        Me.TabPage2.Text = "Graph"
        Me.TabPage3.Text = "Statistics"
        Me.TabPage4.Text = "History"
        Me.TabPage5.Text = "Notes"
        Me.Label2.Location = New System.Drawing.Point(8, 11)
        Me.Label2.Size = New System.Drawing.Size(90, 18)
        Me.Label2.Text = "Time"
        Me.TextBox2.Location = New System.Drawing.Point(100, 8)
        Me.TextBox2.Size = New System.Drawing.Size(140, 20)
        Me.TextBox2.Enabled = False
        Me.TextBox2.MaxLength = 8
        Me.Label3.Location = New System.Drawing.Point(8, 37)
        Me.Label3.Size = New System.Drawing.Size(90, 18)
        Me.Label3.Text = "Course"
        Me.TextBox3.Location = New System.Drawing.Point(100, 34)
        Me.TextBox3.Size = New System.Drawing.Size(140, 20)
        Me.TextBox3.Enabled = False
        Me.TextBox3.MaxLength = 18
        Me.Label4.Location = New System.Drawing.Point(8, 63)
        Me.Label4.Size = New System.Drawing.Size(90, 18)
        Me.Label4.Text = "Selection"
        Me.TextBox4.Location = New System.Drawing.Point(100, 60)
        Me.TextBox4.Size = New System.Drawing.Size(140, 20)
        Me.TextBox4.Enabled = False
        Me.TextBox4.MaxLength = 20
        Me.Label5.Location = New System.Drawing.Point(8, 89)
        Me.Label5.Size = New System.Drawing.Size(90, 18)
        Me.Label5.Text = "Odds"
        Me.TextBox5.Location = New System.Drawing.Point(100, 86)
        Me.TextBox5.Size = New System.Drawing.Size(140, 20)
        Me.TextBox5.Enabled = False
        Me.TextBox5.MaxLength = 7
        Me.Button1.Location = New System.Drawing.Point(8, 116)
        Me.Button1.Size = New System.Drawing.Size(110, 24)
        Me.Button1.Text = "Calculate Stake"
        Me.Button1.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(130, 116)
        Me.Button4.Size = New System.Drawing.Size(110, 24)
        Me.Button4.Text = "Update Odds"
        Me.Button4.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(8, 146)
        Me.Button5.Size = New System.Drawing.Size(110, 24)
        Me.Button5.Text = "Rule 4"
        Me.Button5.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(130, 146)
        Me.Button3.Size = New System.Drawing.Size(110, 24)
        Me.Button3.Text = "Clear"
        Me.Button3.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(8, 187)
        Me.Label6.Size = New System.Drawing.Size(90, 18)
        Me.Label6.Text = "Bank"
        Me.TextBox1.Location = New System.Drawing.Point(100, 184)
        Me.TextBox1.Size = New System.Drawing.Size(140, 20)
        Me.TextBox1.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(8, 213)
        Me.Label10.Size = New System.Drawing.Size(90, 18)
        Me.Label10.Text = "Starting Bank"
        Me.TextBox9.Location = New System.Drawing.Point(100, 210)
        Me.TextBox9.Size = New System.Drawing.Size(140, 20)
        Me.TextBox9.Enabled = False
        Me.Label11.Location = New System.Drawing.Point(8, 239)
        Me.Label11.Size = New System.Drawing.Size(90, 18)
        Me.Label11.Text = "Commission %"
        Me.TextBox8.Location = New System.Drawing.Point(100, 236)
        Me.TextBox8.Size = New System.Drawing.Size(140, 20)
        Me.TextBox8.Text = "0"
        Me.ComboBox1.Location = New System.Drawing.Point(8, 264)
        Me.ComboBox1.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"Bookmaker", "Exchange"})
        Me.Label46.Location = New System.Drawing.Point(130, 267)
        Me.Label46.Size = New System.Drawing.Size(110, 18)
        Me.Label46.Text = "Safety OFF"
        Me.Label46.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(8, 299)
        Me.Label12.Size = New System.Drawing.Size(90, 18)
        Me.Label12.Text = "Daily Code"
        Me.TextBox7.Location = New System.Drawing.Point(100, 296)
        Me.TextBox7.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox2.Location = New System.Drawing.Point(100, 322)
        Me.ComboBox2.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"GMT +12", "GMT +11", "GMT +10", "GMT +9", "GMT +8", "GMT +7", "GMT +6", "GMT +5", "GMT +4", "GMT +3", "GMT +2", "GMT +1", "GMT", "GMT -1", "GMT -2", "GMT -3", "GMT -4", "GMT -5", "GMT -6", "GMT -7", "GMT -8", "GMT -9", "GMT -10", "GMT -11", "GMT -12"})
        Me.GroupBox2.Location = New System.Drawing.Point(260, 8)
        Me.GroupBox2.Size = New System.Drawing.Size(270, 220)
        Me.GroupBox2.Text = "Current Bet"
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Size = New System.Drawing.Size(250, 18)
        Me.Label1.Text = "***"
        Me.Label7.Location = New System.Drawing.Point(10, 44)
        Me.Label7.Size = New System.Drawing.Size(250, 18)
        Me.Label7.Text = "***"
        Me.Label8.Location = New System.Drawing.Point(10, 68)
        Me.Label8.Size = New System.Drawing.Size(250, 18)
        Me.Label8.Text = "***"
        Me.Label9.Location = New System.Drawing.Point(10, 92)
        Me.Label9.Size = New System.Drawing.Size(250, 18)
        Me.Label9.Text = "***"
        Me.Label13.Location = New System.Drawing.Point(10, 121)
        Me.Label13.Size = New System.Drawing.Size(90, 18)
        Me.Label13.Text = "Stake"
        Me.TextBox10.Location = New System.Drawing.Point(100, 118)
        Me.TextBox10.Size = New System.Drawing.Size(100, 20)
        Me.TextBox10.Text = "0.00"
        Me.CKB1.Location = New System.Drawing.Point(10, 148)
        Me.CKB1.Size = New System.Drawing.Size(80, 20)
        Me.CKB1.Text = "Won"
        Me.CKB1.Enabled = False
        Me.CKB2.Location = New System.Drawing.Point(100, 148)
        Me.CKB2.Size = New System.Drawing.Size(80, 20)
        Me.CKB2.Text = "Lost"
        Me.CKB2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(10, 180)
        Me.Button2.Size = New System.Drawing.Size(120, 24)
        Me.Button2.Text = "Confirm Result"
        Me.Button2.Enabled = False
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Size = New System.Drawing.Size(500, 210)
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(8, 10)
        Me.Label14.Size = New System.Drawing.Size(140, 18)
        Me.Label14.Text = "Bets"
        Me.Label21.Location = New System.Drawing.Point(160, 10)
        Me.Label21.Size = New System.Drawing.Size(140, 18)
        Me.Label21.Text = "*"
        Me.Label15.Location = New System.Drawing.Point(8, 34)
        Me.Label15.Size = New System.Drawing.Size(140, 18)
        Me.Label15.Text = "Wins"
        Me.Label23.Location = New System.Drawing.Point(160, 34)
        Me.Label23.Size = New System.Drawing.Size(140, 18)
        Me.Label23.Text = "*"
        Me.Label16.Location = New System.Drawing.Point(8, 58)
        Me.Label16.Size = New System.Drawing.Size(140, 18)
        Me.Label16.Text = "Losses"
        Me.Label25.Location = New System.Drawing.Point(160, 58)
        Me.Label25.Size = New System.Drawing.Size(140, 18)
        Me.Label25.Text = "*"
        Me.Label17.Location = New System.Drawing.Point(8, 82)
        Me.Label17.Size = New System.Drawing.Size(140, 18)
        Me.Label17.Text = "Strike Rate"
        Me.Label27.Location = New System.Drawing.Point(160, 82)
        Me.Label27.Size = New System.Drawing.Size(140, 18)
        Me.Label27.Text = "*"
        Me.Label18.Location = New System.Drawing.Point(8, 106)
        Me.Label18.Size = New System.Drawing.Size(140, 18)
        Me.Label18.Text = "Recent Strike Rate"
        Me.Label29.Location = New System.Drawing.Point(160, 106)
        Me.Label29.Size = New System.Drawing.Size(140, 18)
        Me.Label29.Text = "*"
        Me.Label19.Location = New System.Drawing.Point(8, 130)
        Me.Label19.Size = New System.Drawing.Size(140, 18)
        Me.Label19.Text = "Profit"
        Me.Label32.Location = New System.Drawing.Point(160, 130)
        Me.Label32.Size = New System.Drawing.Size(140, 18)
        Me.Label32.Text = "*"
        Me.Label20.Location = New System.Drawing.Point(8, 154)
        Me.Label20.Size = New System.Drawing.Size(140, 18)
        Me.Label20.Text = "Points"
        Me.Label33.Location = New System.Drawing.Point(160, 154)
        Me.Label33.Size = New System.Drawing.Size(140, 18)
        Me.Label33.Text = "*"
        Me.Label22.Location = New System.Drawing.Point(8, 178)
        Me.Label22.Size = New System.Drawing.Size(140, 18)
        Me.Label22.Text = "Stake Level"
        Me.Label34.Location = New System.Drawing.Point(160, 178)
        Me.Label34.Size = New System.Drawing.Size(140, 18)
        Me.Label34.Text = "*"
        Me.Label24.Location = New System.Drawing.Point(8, 202)
        Me.Label24.Size = New System.Drawing.Size(140, 18)
        Me.Label24.Text = "Profit / 12"
        Me.Label36.Location = New System.Drawing.Point(160, 202)
        Me.Label36.Size = New System.Drawing.Size(140, 18)
        Me.Label36.Text = "*"
        Me.Label26.Location = New System.Drawing.Point(8, 226)
        Me.Label26.Size = New System.Drawing.Size(140, 18)
        Me.Label26.Text = "Average Odds"
        Me.Label39.Location = New System.Drawing.Point(160, 226)
        Me.Label39.Size = New System.Drawing.Size(140, 18)
        Me.Label39.Text = "*"
        Me.Label28.Location = New System.Drawing.Point(8, 250)
        Me.Label28.Size = New System.Drawing.Size(140, 18)
        Me.Label28.Text = "Losing Run"
        Me.Label42.Location = New System.Drawing.Point(160, 250)
        Me.Label42.Size = New System.Drawing.Size(140, 18)
        Me.Label42.Text = "*"
        Me.TextBox6.Enabled = False
        Me.TextBox6.Multiline = True
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox6.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Controls
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.TextBox9)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TextBox8)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.CKB1)
        Me.GroupBox2.Controls.Add(Me.CKB2)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.TextBox6)
        Me.TabPage5.Controls.Add(Me.RichTextBox1)
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(560, 440)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "System Banker"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetAllFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetBankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RetrieveMoneyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColourToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GreyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubscriptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CKB1 As System.Windows.Forms.CheckBox
    Friend WithEvents CKB2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
End Class
