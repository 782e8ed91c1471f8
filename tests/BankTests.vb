Imports SystemBanker

''' <summary>
''' Drives the bank side of Form1: the starting bank, the menu items that reset, add to, take from
''' and back up Horsehistory.txt, the colours, keep-on-top and About. Each test works in a fresh
''' folder of its own.
''' </summary>
Public Class BankTests

    ''' <summary>
    ''' Bank 250 from a starting 300, then one lost bet at odds 4 recorded at bank 250. It is a
    ''' known file, so a test can check whether a menu action rewrote it.
    ''' </summary>
    Private ReadOnly OneLoss As String = BankLine(250, 300) & Record(4, 250, "L")

    <Fact>
    Public Sub StartingBankIsAskedFor()
        ' No history file is written, so MainProg has to ask for a starting bank.
        Dim form As Form1 = OpenForm()
        ' 10 is below 26 and asked again; the first 500 is not confirmed.
        Dim titles = Answering({"10|OK", "500|OK", "No", "400|OK", "Yes"}, Sub() Invoke(form, "MainProg"))
        ' The prompt comes back after the refused 10 and again after the first confirmation is
        ' answered No.
        Assert.Equal({"Starting Bank", "Starting Bank", "Confirm?", "Starting Bank", "Confirm?"}, titles)
        ' The accepted bank shows with two decimals, both as the bank and as the starting bank.
        Assert.Equal("400.00", form.TextBox1.Text)
        Assert.Equal("400.00", form.TextBox9.Text)
    End Sub

    <Fact>
    Public Sub NegativeBankIsWarned()
        ' A negative bank read from the file brings one warning, and the bank is still shown.
        Dim form As Form1 = OpenForm(BankLine(-5, 300))
        Assert.Equal({"SystemBanker"}, Answering({"OK"}, Sub() Invoke(form, "MainProg")))
        Assert.Equal("-5.00", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub FiguresAndHistory()
        ' 8 times lost, lost, won at 3, then lost twice: 26 bets, 8 wins, 18 losses, all odds 4 but the wins'.
        Dim history As String = BankLine(330, 300)
        ' Each round adds two losses and a win at odds 3, so 8 rounds give 24 bets and 8 wins.
        For n As Integer = 1 To 8
            history &= Record(4, 300, "L") & Record(4, 300, "L") & Record(3, 300, "W")
        Next
        ' Two more losses make 26 bets; 8 wins of 26 is 30.8%, shown as 31%.
        Dim form As Form1 = OpenBehindCode(history & Record(4, 300, "L") & Record(5, 299, "L"))
        Assert.Equal({"26", "8", "18", "31%", "32%", "30", "6 points", "12", "2.5", "4.73", "2"},
                     {form.Label21.Text, form.Label23.Text, form.Label25.Text, form.Label27.Text, form.Label29.Text, form.Label32.Text,
                      form.Label33.Text, form.Label34.Text, form.Label36.Text, form.Label39.Text, form.Label42.Text})
        ' TextBox6 lists the newest record first; TrimEnd drops the record's line break, so only
        ' the line's text is compared.
        Assert.Equal(Record(5, 299, "L").TrimEnd(), form.TextBox6.Lines(0))
        Assert.Equal(Record(4, 300, "L").TrimEnd(), form.TextBox6.Lines(1))
    End Sub

    <Fact>
    Public Sub ResetAllFiles()
        Dim form As Form1 = OpenBehindCode(OneLoss)
        ' A wrong code gives one dialog and leaves the file exactly as it was.
        Answering({"wrong|OK"}, AddressOf form.ResetAllFilesToolStripMenuItem.PerformClick)
        Assert.Equal(OneLoss, IO.File.ReadAllText("Horsehistory.txt"))
        ' The accepted code leads on to a new starting bank and confirmation. The file is then cut
        ' to its single bank line, and the history and Label39 are emptied.
        Dim titles = Answering({"kh13pa|OK", "500|OK", "Yes"}, AddressOf form.ResetAllFilesToolStripMenuItem.PerformClick)
        Assert.Equal({"SystemBanker", "Starting Bank", "Confirm?"}, titles)
        Assert.Single(IO.File.ReadAllLines("Horsehistory.txt"))
        Assert.Equal("", form.TextBox6.Text)
        Assert.Equal("500.00", form.TextBox9.Text)
        Assert.Equal("", form.Label39.Text)
    End Sub

    <Fact>
    Public Sub ResetBank()
        Dim form As Form1 = OpenBehindCode(OneLoss)
        ' A wrong code keeps the bank at 250; the accepted code sets it back to the starting 300
        ' and keeps the bet records.
        Answering({"wrong|OK"}, AddressOf form.ResetBankToolStripMenuItem.PerformClick)
        Assert.Equal("250.00", form.TextBox1.Text)
        Answering({"hd4ab7|OK"}, AddressOf form.ResetBankToolStripMenuItem.PerformClick)
        Assert.Equal("300.00", form.TextBox1.Text)
        ' Replacing bare line feeds lets the expected CRLF text match a file whose lines end in a
        ' bare line feed.
        Assert.Equal(BankLine(300, 300) & Record(4, 250, "L"), IO.File.ReadAllText("Horsehistory.txt").Replace(vbLf, vbCrLf))
    End Sub

    <Fact>
    Public Sub AddMoney()
        Dim form As Form1 = OpenBehindCode(OneLoss)
        ' An amount of 1 leaves the bank unchanged, while 50.5 is added: 250 + 50.5 = 300.50, with
        ' the starting bank kept in the file.
        Answering({"1|OK"}, AddressOf form.AddToolStripMenuItem.PerformClick)
        Assert.Equal("250.00", form.TextBox1.Text)
        Answering({"50.5|OK"}, AddressOf form.AddToolStripMenuItem.PerformClick)
        Assert.Equal("300.50", form.TextBox1.Text)
        Assert.Equal(BankLine(300.5, 300) & Record(4, 250, "L"), IO.File.ReadAllText("Horsehistory.txt").Replace(vbLf, vbCrLf))
    End Sub

    <Fact>
    Public Sub RetrieveMoneyBelowZeroWarns()
        Dim form As Form1 = OpenBehindCode(OneLoss)
        ' Taking 350 from 250 still goes through, with a second warning, leaving -100 in both the
        ' form and the file's first line.
        Dim titles = Answering({"350|OK", "OK"}, AddressOf form.RetrieveMoneyToolStripMenuItem.PerformClick)
        Assert.Equal({"SystemBanker", "SystemBanker"}, titles)
        Assert.Equal("-100.00", form.TextBox1.Text)
        Assert.StartsWith("-100 ", IO.File.ReadAllText("Horsehistory.txt"))
    End Sub

    <Fact>
    Public Sub Backup()
        Dim form As Form1 = OpenBehindCode(OneLoss)
        ' One OK dialog, and the file is copied to a name made from Str of the private TodayDate
        ' field followed by HorseHistory.txt.
        Assert.Equal({"OK"}, Answering({"OK"}, AddressOf form.BackupToolStripMenuItem.PerformClick))
        Assert.Equal(OneLoss, IO.File.ReadAllText(Str(Field(form, "TodayDate")) & "HorseHistory.txt"))
    End Sub

    <Fact>
    Public Sub Colours()
        Dim form As Form1 = OpenForm()
        ' Each colour item moves the form away from white, and the tab pages and GroupBox2 follow
        ' its colour.
        For Each item In {form.BlueToolStripMenuItem, form.RedToolStripMenuItem, form.GreenToolStripMenuItem, form.GreyToolStripMenuItem}
            form.BackColor = Color.White
            item.PerformClick()
            Assert.NotEqual(Color.White, form.BackColor)
            For Each part As Control In {form.TabPage1, form.TabPage2, form.TabPage3, form.TabPage4, form.GroupBox2}
                Assert.Equal(form.BackColor, part.BackColor)
            Next
        Next
    End Sub

    <Fact>
    Public Sub KeepOnTopAndAbout()
        Dim form As Form1 = OpenForm()
        ' The item toggles TopMost and its own check mark together.
        form.KeepOnTopToolStripMenuItem.PerformClick()
        Assert.True(form.TopMost And form.KeepOnTopToolStripMenuItem.Checked)
        form.KeepOnTopToolStripMenuItem.PerformClick()
        Assert.False(form.TopMost Or form.KeepOnTopToolStripMenuItem.Checked)
        Assert.Equal({"RalneZa Limited"}, Answering({"OK"}, AddressOf form.AboutToolStripMenuItem.PerformClick))
    End Sub

End Class
