' Keeps a betting bank and a history of bets in the fixed-width text file Horsehistory.txt, shows
' statistics and a bank graph, and works out the stake for the next bet. MainProg reads the file
' into shared arrays (History, StrTime, StrCourse, StrSel, StrOdds, StrBank, StrResult) and Count,
' then fills the labels. UpdateFile writes those arrays back, so it depends on MainProg having
' parsed the file first. Each menu action that changes the bank follows the order UpdateFile,
' ClearAll, MainProg, which saves the change and then reloads it. Button4_Click builds a stake
' from the same arrays after new odds are entered. Graph paints straight onto PictureBox1, so
' every call to it follows a PictureBox1.Refresh.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        MsgBox("RalneZa Racing System Banker" & Chr(13) & _
        "(c) RalneZa Limited" & Chr(13) & _
        "http://www.ralneza.example", , "RalneZa Limited")

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ClearAll()
    End Sub
    ''' <summary>
    ''' Returns the entry fields and buttons to their state before odds are entered. The "***" in
    ''' Label1 is the marker that ComboBox1_SelectedIndexChanged checks to see that no stake has
    ''' been worked out yet.
    ''' </summary>
    Private Sub ClearAll()
        Label1.Text = "***"
        Label7.Text = "***"
        Label8.Text = "***"
        Label9.Text = "***"
        TextBox2.Enabled = True : TextBox2.Focus()
        TextBox3.Enabled = True : TextBox4.Enabled = True
        TextBox5.Enabled = True : TextBox2.Text = ""
        TextBox3.Text = "" : TextBox4.Text = ""
        TextBox5.Text = "" : Button2.Enabled = False
        Button4.Enabled = False : Button5.Enabled = False
        Button1.Enabled = True : CKB1.Enabled = False
        CKB1.Checked = False : CKB2.Enabled = False
        CKB2.Checked = False : TextBox10.Text = "0.00"
        PictureBox1.Refresh() : Graph()
    End Sub
    Private Sub MainProg()
        Dim Profit, StakeLevel, LevelSize As Integer
        Dim RecentRate As Decimal
        Count = 0
        ' Opening in Append mode and closing again creates an empty file if none exists, so the
        ' Input-mode open on the next line can find it.
        FileOpen(2, "Horsehistory.txt", OpenMode.Append)
        FileClose(2) : FileOpen(1, "Horsehistory.txt", OpenMode.Input)
        ' Input reads items separated by commas or line ends, so each line is one item only if it
        ' has no comma. A comma would split a record and shift every later one.
        Do Until EOF(1) = True
            Count = Count + 1 : Input(1, Data)
            History(Count) = Data
        Loop : FileClose(1) : Bank = Val(Mid$(History(1), 1, 10))
        StartBank = Val(Mid$(History(1), 11, 10))
        ' Leaves the loop at once when the bank is positive. A negative bank gives a warning and
        ' also leaves. A zero bank asks for a starting bank until an amount of at least 26 is
        ' entered and confirmed.
        Do
            If Bank > 0 Then Exit Do
            If Bank = 0 Then
                NewBank = Val(InputBox("Please enter your starting bank:", "Starting Bank", "0.00"))
            End If
            If Bank < 0 Then MsgBox("Your bank is now less than £0.00*, you may;" & Chr(13) & _
            "(1) Add money from the menu" & Chr(13) & "(2) Reset the bank & start again" & Chr(13) & _
            Chr(13) & "*This will be back in profit with the next win")
            If Bank < 0 Then Exit Do
            If NewBank >= 26 Then
                Bank = NewBank : TextBox1.Text = Format(Bank, "######.00")
                StartBank = Bank : TextBox9.Text = Format(StartBank, "######.00")
                MsgBank = MsgBox("Are you sure that " & Bank & " is your STARTING BANK?" _
                & Chr(13) & Chr(13) & "You should not change it later.", MsgBoxStyle.YesNo, "Confirm?")
                ' Answering No sets the bank back to zero so the next pass asks again.
                If MsgBank = MsgBoxResult.No Then Bank = 0 : TextBox1.Text = "" : GoTo Rept
                If Bank >= 1 Then Exit Do
            End If
Rept:
        Loop
        TextBox1.Text = Format(Bank, "######.00") : TextBox9.Text = Format(StartBank, "######.00")
        ' The loop fills slots 1 to Count-1, one for each bet record, and the header is left out.
        For f = 2 To Count
            DataDisplay(f - 1) = History(f)
        Next
        Array.Resize(DataDisplay, Count)
        ' The first reverse lists the newest bet first in TextBox6. The second reverse puts the
        ' array back in file order.
        Array.Reverse(DataDisplay) : TextBox6.Text = Join(DataDisplay, vbCrLf)
        Array.Reverse(DataDisplay) : AvOdds = 0
        ' These character positions match the field widths that UpdateFile writes (8, 18, 20, 7,
        ' 12, 1), so both methods must change together.
        For f = 2 To Count
            StrTime(f) = Mid$(History(f), 1, 8)
            StrCourse(f) = Mid$(History(f), 9, 18)
            StrSel(f) = Mid$(History(f), 27, 20)
            StrOdds(f) = Val(Mid$(History(f), 47, 7))
            StrBank(f) = Val(Mid$(History(f), 54, 12))
            StrResult(f) = Mid$(History(f), 66, 1)
            AvOdds = AvOdds + StrOdds(f)
        Next : If Count >= 2 Then AvOdds = (AvOdds / (Count - 1)) + 1
        Label39.Text = Format(AvOdds, "######.##")
        TextBox3.Enabled = True : TextBox4.Enabled = True : TextBox5.Enabled = True : TextBox1.Enabled = True : TextBox6.Enabled = True : PictureBox1.Enabled = True : Button1.Enabled = True : Button3.Enabled = True
        Label21.Text = Count - 1 : TextBox2.Enabled = True : TextBox2.Focus()
        Dim Wins As Integer = 0 : Dim Loss As Integer = 0 : Dim Sum As Single = 0.0
        For f = 2 To Count
            ' A win adds its odds to the points total and any other result takes away one point.
            ' Wins 3.0 and two losses give 1 point.
            If StrResult(f) = "W" Then Wins = Wins + 1 : Sum = Sum + StrOdds(f) _
            Else Sum = Sum - 1 : Loss = Loss + 1
        Next : Label33.Text = (CInt(Sum * 100)) / 100 & " points"
        Label23.Text = Wins : Label25.Text = Loss
        ' The strike rate over all bets. For example, 3 wins in 10 bets gives CInt(10 * 3) = 30%.
        If Count >= 2 Then Label27.Text = CInt(100 / (Count - 1) * Wins) & "%"
        ' Assigning Nothing to an Integer sets it to 0, which resets the counters for the
        ' recent-form count.
        Wins = Nothing : Loss = Nothing
        If Count > 25 Then
            ' Counts the results of the latest 25 bets, records Count - 24 through Count.
            For f = Count - 24 To Count
                If StrResult(f) = "W" Then Wins = Wins + 1 _
                Else Loss = Loss + 1
            Next
        End If
        If Count >= 2 Then
            ' With 25 bets or fewer no results were counted, and zero counts are raised to 1, so Wins + Loss
            ' is never zero.
            If Wins = Nothing And Count <= 25 Then Wins = 1
            If Loss = Nothing And Count <= 25 Then Loss = 1
            ' For example, 10 wins in the last 25 bets give 10 * 4 = 40%.
            RecentRate = Wins * (100 / (Wins + Loss))
            If Count > 25 Then Label29.Text = Convert.ToInt32(RecentRate * 100) / 100 & "%" Else Label29.Text = 0
            ' Walks back from the newest record and counts losses until it reaches a win or record
            ' 2, so LR is the current losing run.
            LR = 0 : f = Count
            Do Until f < 2
                StrResult(f) = Mid$(History(f), 66, 1)
                If StrResult(f) = "W" Then Exit Do
                StakeTot = StrBank(f) : LR = LR + 1 : f = f - 1
            Loop : Label42.Text = LR
        End If
        ' Label32 is the profit over the starting bank, rounded to two decimals. Label36 is that
        ' profit divided by 12, also rounded.
        Label32.Text = CInt((Val(TextBox1.Text) - Val(TextBox9.Text)) * 100) / 100 : Label36.Text = CInt(100 * (Val(Label32.Text) / 12)) / 100
        ' LevelSize and Profit are Integers, so these values are rounded to whole numbers before
        ' StakeLevel is worked out.
        LevelSize = Val(TextBox9.Text) / 3
        Profit = Val(TextBox1.Text) - Val(TextBox9.Text)
        ' Example: a start of 300 gives LevelSize 100. A bank of 600 gives 12 - 3 + 1 = 10. A bank
        ' of 300 gives 13, which is capped at 12.
        StakeLevel = Int(12 - (Profit / LevelSize)) + 1
        If StakeLevel > 12 Then StakeLevel = 12
        If StakeLevel < 0 Then StakeLevel = 0 : Label34.Text = StakeLevel _
        Else : Label34.Text = StakeLevel
        PictureBox1.Refresh()
        Graph()
    End Sub
    ''' <summary>
    ''' Frees the previous Graphics object before it takes a new one. Lines drawn this way are not
    ''' kept, so any repaint of the box clears them.
    ''' </summary>
    Private Sub Graph()
        If objGraph IsNot Nothing Then objGraph.Dispose()
        objGraph = PictureBox1.CreateGraphics()
        Dim Freq As Integer
        ' Draws only when TextBox7 equals TodayDate * TodayMonth * TodayYear and there are at
        ' least three bet records.
        If Not (Val(TextBox7.Text) = (TodayDate * TodayMonth * TodayYear) And Count > 3) Then Exit Sub
        PeakBank = Nothing
        For f = 2 To Count
            If StrBank(f) > PeakBank Then PeakBank = StrBank(f)
        Next
        ' For more than 480 records Freq becomes Int(Count/480)+1, and the loop below stops Freq
        ' records short of the end.
        Freq = 1 : If Count > 480 Then Freq = Int(Count / 480) + 1
        ' YScale puts the peak bank at y = 5 (200 - 195). XStep spreads the points across 480
        ' pixels. For example, Count 6 gives 5 bets at x = 0, 120, 240, 360, 480.
        YScale = 195 / PeakBank : XStep = 480 / (Count - 2)
        For f = 1 To Count - Freq
            x = (f * XStep) - XStep : y = Int(200 - (YScale * StrBank(f + 1)))
            ' On the first point the previous point is set to the same spot, so no line comes from
            ' the origin.
            If f = 1 Then x1 = x : y1 = y
            objGraph.DrawLine(Pens.White, x, y, x1, y1) : objGraph.DrawLine(Pens.Red, x, y, x1, y1)
            x1 = x : y1 = y
        Next
    End Sub
    ''' <summary>
    ''' Refresh repaints the box at once and clears the old lines. Graph then draws on top, so
    ''' calling Graph first would lose its lines.
    ''' </summary>
    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        PictureBox1.Refresh() : Graph()
    End Sub
    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        PictureBox1.Refresh() : Graph()
    End Sub
    ''' <summary>
    ''' Runs only if the exact code from the prompt is typed in.
    ''' </summary>
    Private Sub ResetAllFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetAllFilesToolStripMenuItem.Click
        Dim UserAnswer As String = InputBox("WARNING: Doing this will destroy ALL data." & Chr(13) & Chr(13) & _
        "If you wish to proceed, please enter the code: 'kh13pa'")
        If UserAnswer = "kh13pa" Then
            Dim SL As New System.IO.StreamWriter("Horsehistory.txt")
            ' Writes a header with a zero bank and a zero starting bank and no records, so the
            ' MainProg call below asks for a new starting bank.
            Dim HeaderLine As String = "0         0         "
            SL.Write(HeaderLine) : SL.WriteLine() : SL.Close()
            Count = 0 : PictureBox1.Refresh() : Graph()
            TextBox6.Clear() : TextBox1.Text = 0 : TextBox9.Text = 0
            Label21.Text = "*" : Label23.Text = "*" : Label25.Text = "*"
            Label27.Text = "*" : Label29.Text = "*" : Label34.Text = "*"
            ClearAll()
            MainProg()
        End If
    End Sub
    ''' <summary>
    ''' Sets the current bank back to the starting bank, saves it, and reloads the form from the
    ''' file.
    ''' </summary>
    Private Sub ResetBankToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetBankToolStripMenuItem.Click
        Dim ResetAnswer As String = InputBox("WARNING: This will RESET Current Bank to Starting Bank" _
        & Chr(13) & Chr(13) & "If you wish to proceed, please enter the code: 'hd4ab7'")
        If ResetAnswer = "hd4ab7" Then
            Bank = StartBank : TextBox1.Text = Format(Bank, "######.00")
            UpdateFile()
            ClearAll() : MainProg()
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the whole file from the arrays, so the arrays must hold the current records, as
    ''' MainProg leaves them.
    ''' </summary>
    Public Sub UpdateFile()
        Dim UpdateF As New System.IO.StreamWriter("Horsehistory.txt")
        ' Rounds the bank to two decimals. Convert.ToInt32 rounds a value halfway between two
        ' numbers to the even one.
        Bank = Convert.ToInt32(Bank * 100) : Bank = Bank / 100
        ' Str puts a leading space before a value that is not negative. Each header field is
        ' padded to 10 characters so that MainProg's Mid$ positions find it.
        Dim HeaderLine As String = Str(Bank) & Space(10 - Len(Str(Bank))) & Str(StartBank) & Space(10 - Len(Str(StartBank)))
        UpdateF.Write(HeaderLine) : UpdateF.WriteLine()
        For f = 2 To Count
            ' Each field is padded to its fixed width. Space raises an error on a negative count,
            ' so no field may be longer than its width.
            UpdateF.Write(StrTime(f) & Space(8 - Len(StrTime(f))))
            UpdateF.Write(StrCourse(f) & Space(18 - Len(StrCourse(f))))
            UpdateF.Write(StrSel(f) & Space(20 - Len(StrSel(f))))
            UpdateF.Write(Str(StrOdds(f)) & Space(7 - Len(Str(StrOdds(f)))))
            UpdateF.Write(Str(StrBank(f)) & Space(12 - Len(Str(StrBank(f)))))
            UpdateF.Write(StrResult(f)) : UpdateF.WriteLine()
        Next : UpdateF.Close()
    End Sub
    ''' <summary>
    ''' Amounts of 1 or less are ignored. A valid amount is added, saved, and the form is reloaded.
    ''' </summary>
    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Dim AddAnswer As String = InputBox("WARNING: You are about to ADD money to your betting bank. " _
        & Chr(13) & Chr(13) & "Please input how much.")
        If Val(AddAnswer) > 1 Then
            Bank = Bank + Val(AddAnswer) : TextBox1.Text = Format(Bank, "######.00")
            UpdateFile()
            ClearAll() : MainProg()
        End If
    End Sub
    Private Sub RetrieveMoneyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetrieveMoneyToolStripMenuItem.Click
        Dim RetrieveAnswer As String = InputBox("WARNING: You are about to WITHDRAW money from your betting bank. " _
        & Chr(13) & Chr(13) & "Please input how much.")
        If Val(RetrieveAnswer) > 1 Then
            ' A withdrawal may take the bank below zero, and the next MainProg then shows its
            ' warning for a negative bank.
            Bank = Bank - Val(RetrieveAnswer) : TextBox1.Text = Format(Bank, "######.00")
            UpdateFile()
            ClearAll() : MainProg()
        End If
    End Sub
    Private Sub RalneZaRacingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RalneZaRacingToolStripMenuItem.Click
        ' Opens the address in the default browser.
        System.Diagnostics.Process.Start("http://www.ralneza.example")
    End Sub
    Private Sub ForumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForumToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.ralneza.example/forum/")
    End Sub
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.ralneza.example/forum/")
    End Sub
    ''' <summary>
    ''' Asks for odds until they are valid and rounds them to two decimals. It then works out a
    ''' stake that would win back the current losing run plus a target, and checks that the bank can
    ''' cover it.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim OddsAnswer As String
        Dim OldestChecked, LoseCount As Integer
        Dim NewOdds As Single
Input:  OddsAnswer = InputBox("Enter updated odds", "Updated Odds", "", 100, 100)
        ' An empty answer, which includes Cancel, leaves without changing anything.
        If OddsAnswer = "" Then Exit Sub
        For f = 1 To Len(OddsAnswer)
            If Mid(OddsAnswer, f, 1) = "," Then
                MsgBox("Unacceptable Character ','") : OddsAnswer = "" : GoTo Input
            End If
        Next : OddsAnswer = Val(OddsAnswer)

        If OddsAnswer = 0 Then _
            MsgBox("Odds can not be zero.", , "Odds Error") : GoTo Input
        If (OddsAnswer < 0.0001) Or (OddsAnswer > 9999) Then _
            MsgBox("Your odds are out of range", , "Odds Error") Else GoTo Accept
        GoTo Input
' Rounds to two decimals. CInt rounds a value halfway between two numbers to the even one.
Accept: NewOdds = (CInt(CDbl(OddsAnswer) * 100)) / 100
        TextBox5.Text = NewOdds : Label9.Text = NewOdds
        ' LoseCount counts the losses since the last win, looking back at most 20 records.
        OldestChecked = 0 : LoseCount = 0 : If Count < 20 Then OldestChecked = 1 _
        Else OldestChecked = Count - 20
        For f = Count To OldestChecked Step -1
            If StrResult(f) = "W" Then Exit For
            If StrResult(f) = "L" Then LoseCount = LoseCount + 1
        Next : BaseStake = StartBank / 700
        NewStake = (Bank - StartBank) / 700
        If NewStake <= 0 Then NewStake = 0
        BaseStake = BaseStake + NewStake : StakeTot = 0

        f = Count
        ' Fields are parsed again from History while the walk goes from the newest record back to
        ' the last win.
        Do Until f < 2
            StrOdds(f) = Val(Mid$(History(f), 47, 7))
            StrBank(f) = Val(Mid$(History(f), 54, 12))
            StrResult(f) = Mid$(History(f), 66, 1)
            ' AllLost stays 1 only when the walk reaches record 2 without finding a win.
            AllLost = 0
            If StrResult(f) = "W" Then Exit Do
            StakeTot = StrBank(f - 1) : AllLost = 1
            f = f - 1
        Loop
        ' When every bet has lost, the loss is measured from StartBank. Otherwise it is the drop from
        ' the bank before the earliest loss in the run to the latest record.
        If Count >= 2 And AllLost = 1 Then StakeTot = StartBank - StrBank(Count) _
        Else StakeTot = StakeTot - StrBank(Count)
        ' For example, a StakeTot of 10, a BaseStake of 2, a NewStake of 1 and odds of 4 give (10
        ' + 3.6 + 1) / 4 = 3.65. Adding 4.5% gives about 3.81.
        Stake = (StakeTot + (BaseStake * 1.8) + NewStake) / Val(TextBox5.Text)
        Stake = Stake + (Stake * 0.045)
        ' After the walk, f is the index of the latest win. If the newest record is that win, f +
        ' 1 lies past the data and is empty, so the stake falls back to BaseStake.
        If StrResult(f + 1) = "W" Or StrResult(f + 1) = Nothing Then _
        Stake = BaseStake
        If Stake <= 0 Then Stake = BaseStake
        ' StakeRem keeps the stake before the exchange minimum is applied, so choosing Bookmaker
        ' again can bring it back.
        StakeRem = Stake
        If ComboBox1.Text = "Exchange" And Stake < 2 Then Stake = 2
        TextBox10.Text = Format(Stake, "####0.00")
        ' Compares the bank with the stake that a run of LoseCount losses would need, and clears
        ' the entry if the bank is short.
        If Bank - StakingSteps(LoseCount) < 0 Then
            MsgBox("You do not have enough in the" & Chr(13) _
                & "bank to cover the bet." & Chr(13) & Chr(13) & _
                "You need to ADD MONEY", , "Bank Bust!")
            ClearAll()
        End If
    End Sub
    Private Function StakingSteps(ByVal Losses As Integer) As Single
        ' The stake after that many losses in a row, built with Button1_Click's stake rule.
        Dim StepNo As Integer
        Dim StepStake As Single = BaseStake
        Dim StepTot As Single = 0
        ' With zero losses the loop does not run and BaseStake is returned. Each further loss adds
        ' the last stake to the total and works out the next stake from it.
        For StepNo = 1 To Losses
            StepTot = StepTot + StepStake
            StepStake = (StepTot + (BaseStake * 1.8) + NewStake) / Val(TextBox5.Text)
            StepStake = StepStake + (StepStake * 0.05)
        Next
        Return StepStake
    End Function
    Private Sub TabPage2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPage2.Paint
        ' Draws the graph again whenever the tab repaints, because lines from CreateGraphics do
        ' not last.
        PictureBox1.Refresh() : Graph()
    End Sub
    Private Sub BackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupToolStripMenuItem.Click
        Dim strFilePath As String = "Horsehistory.txt" ' default path
        ' Str adds a leading space for non-negative values, so the backup name starts with that space.
        Dim strBackupPath As String = Str(TodayDate) & "HorseHistory.txt"
        ' Any old backup is deleted before copying, because File.Copy without overwrite fails on
        ' an existing file. If there is no history file, an empty one is made and then copied.
        If System.IO.File.Exists(strFilePath) Then _
            System.IO.File.Delete(strBackupPath) : System.IO.File.Copy(strFilePath, strBackupPath) _
        Else System.IO.File.Create(strFilePath).Close() : System.IO.File.Copy(strFilePath, strBackupPath, True)
        MsgBox("File Copied", , "OK")
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub
    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        ' Any value outside 2 to 5 is replaced with 0, and any text containing a comma is cleared.
        If Val(TextBox8.Text) > 5 Or Val(TextBox8.Text) < 2 Then TextBox8.Text = 0
        For f = 1 To Len(TextBox8.Text)
            If Mid(TextBox8.Text, f, 1) = "," Then
                MsgBox("Unacceptable Character ','")
                TextBox8.Text = ""
            End If
        Next
    End Sub
    Private Sub SubscriptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubscriptionToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.ralneza.example/subs/member.php")
    End Sub
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ' Odds outside 0 to 9999 are cleared with a message, and any text containing a comma is
        ' cleared too.
        If Val(TextBox5.Text) > 9999 Or Val(TextBox5.Text) < 0 Then TextBox5.Text = "" : MsgBox("Odds Error")
        For f = 1 To Len(TextBox5.Text)
            If Mid(TextBox5.Text, f, 1) = "," Then
                MsgBox("Unacceptable Character ','")
                TextBox5.Text = ""
            End If
        Next
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.SelectedIndex = 0 : ComboBox2.SelectedIndex = 12
    End Sub
    ''' <summary>
    ''' The exchange minimum of 2 applies only once a stake has been worked out. Bookmaker brings
    ''' back the stake before that minimum.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "Exchange" And Stake < 2 And Label1.Text <> "***" Then Stake = 2
        If ComboBox1.Text = "Bookmaker" Then Stake = StakeRem
        TextBox10.Text = Format(Stake, "####0.00")
    End Sub
    Private Sub KeepOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeepOnTopToolStripMenuItem.Click
        ' Switches the window between staying on top and normal, and keeps the menu check mark in
        ' step.
        If KeepOnTopToolStripMenuItem.Checked = False Then Me.TopMost = True : KeepOnTopToolStripMenuItem.Checked = True _
        Else Me.TopMost = False : KeepOnTopToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' Uses the same odds checks as Button4_Click but only updates the odds shown. The stake is not
    ''' worked out again.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim OddsAnswer As String
        Dim NewOdds As Single
Inputs: OddsAnswer = InputBox("Enter Adjusted Odds:" & Chr(13) & "(After a late non-runner, and bet already placed)", "Rule 4", "", 100, 100)
        If OddsAnswer = "" Then Exit Sub
        For f = 1 To Len(OddsAnswer)
            If Mid(OddsAnswer, f, 1) = "," Then
                MsgBox("Unacceptable Character ','" & Chr(13) & "Input not accepted") : GoTo Inputs
            End If
        Next : OddsAnswer = Val(OddsAnswer)
        If OddsAnswer = 0 Then _
            MsgBox("Odds can not be zero.", , "Odds Error") : GoTo Inputs
        If (OddsAnswer < 0.0001) Or (OddsAnswer > 9999) Then _
             MsgBox("Your odds are out of range", , "Odds Error") Else GoTo Accept
        GoTo Inputs
Accept: NewOdds = (CInt(CDbl(OddsAnswer) * 100)) / 100
        TextBox5.Text = NewOdds : Label9.Text = NewOdds
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Clears the whole field as soon as a comma is typed or pasted.
        For f = 1 To Len(TextBox2.Text)
            If Mid(TextBox2.Text, f, 1) = "," Then
                MsgBox("Unacceptable Character ','")
                TextBox2.Text = ""
            End If
        Next
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        For f = 1 To Len(TextBox3.Text)
            If Mid(TextBox3.Text, f, 1) = "," Then
                MsgBox("Unacceptable Character ','")
                TextBox3.Text = ""
            End If
        Next
    End Sub

End Class
