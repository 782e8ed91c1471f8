Imports SystemBanker

''' <summary>
''' Drives one bet through Form1: entering it, the stake, changed odds, rule 4, confirming a win or
''' loss, clearing, safety and exchange modes, and refusing commas.
''' </summary>
Public Class BetTests

    ' Bank 290 of a starting 300 after one lost bet of 10: BaseStake = 300 / 700, NewStake = 0.
    Private ReadOnly LosingRun As String = BankLine(290, 300) & Record(4.5, 290, "L")

    ''' <summary>
    ''' Overwritten by each EnterBet call, so it holds only the dialogs of the latest bet.
    ''' </summary>
    Private Titles As List(Of String)

    ''' <summary>Types a bet and clicks Calculate Stake, answering "Yes" or the answers given; the titles go to Titles.</summary>
    Private Function EnterBet(ByVal history As String, ByVal odds As String, ParamArray answers() As String) As Form1
        ' Time, course, selection and odds are typed, then Button1 is clicked; with no answers
        ' given, the Confirm? dialog is answered Yes.
        Dim form As Form1 = OpenBehindCode(history)
        form.TextBox2.Text = "14:30" : form.TextBox3.Text = "ascot" : form.TextBox4.Text = "red rum" : form.TextBox5.Text = odds
        Titles = Answering(If(answers.Length = 0, {"Yes"}, answers), AddressOf form.Button1.PerformClick)
        Return form
    End Function

    <Fact>
    Public Sub CalculateStake()
        Dim form As Form1 = EnterBet(LosingRun, "4.50")
        ' (10 + 300 / 700 * 1.8) / 4.5 = 2.3937, plus 5% = 2.5133
        Assert.Equal("2.51", form.TextBox10.Text)
        ' Course and selection are upper-cased, and the odds are shown as a number, so "4.50"
        ' becomes "4.5".
        Assert.Equal({"14:30", "ASCOT", "RED RUM", "4.5"}, {form.Label1.Text, form.Label7.Text, form.Label8.Text, form.Label9.Text})
        ' Once a stake is set, entry locks and the result boxes plus Buttons 2, 4 and 5 unlock.
        Assert.False(form.TextBox2.Enabled Or form.TextBox5.Enabled Or form.Button1.Enabled)
        Assert.True(form.CKB1.Enabled And form.CKB2.Enabled And form.Button2.Enabled And form.Button4.Enabled And form.Button5.Enabled)
    End Sub

    <Fact>
    Public Sub AfterWinStakesBaseStake()
        ' After a win there is no loss to recover, and the stake is just the base stake 300 / 700
        ' = 0.43, with no 5% added.
        Dim form As Form1 = EnterBet(BankLine(300, 300) & Record(3, 310, "W"), "4")
        Assert.Equal("0.43", form.TextBox10.Text)
    End Sub

    <Fact>
    Public Sub FractionalOddsAreReadByVal()
        ' "9/2" is read as 9, as the checks around the stake read it: (10 + 0.7714) / 9 = 1.1968, plus 5% = 1.2567
        Dim form As Form1 = EnterBet(LosingRun, "9/2")
        Assert.Equal("1.26", form.TextBox10.Text)
        ' The label shows the odds as read, 9.
        Assert.Equal("9", form.Label9.Text)
    End Sub

    <Fact>
    Public Sub WholeLosingRunIsRecovered()
        ' A loss of 10 after a win at 300, and two losses from the start of 300, both make a loss of 10 to win back.
        For Each history As String In {BankLine(290, 300) & Record(3, 300, "W") & Record(4.5, 290, "L"),
                                       BankLine(290, 300) & Record(4.5, 295, "L") & Record(4.5, 290, "L")}
            ' Both histories leave the same loss of 10, so odds 4.5 give 2.51, and changing the
            ' odds to 3 through Button4 gives 3.75.
            Dim form As Form1 = EnterBet(history, "4.5")
            Assert.Equal("2.51", form.TextBox10.Text)
            Answering({"3|OK"}, AddressOf form.Button4.PerformClick)
            Assert.Equal("3.75", form.TextBox10.Text)
        Next
    End Sub

    <Fact>
    Public Sub EmptyFieldsAreRefused()
        ' Empty odds are refused after confirmation: Label9 keeps its placeholder and Button1
        ' stays enabled for another try.
        Dim form As Form1 = EnterBet(LosingRun, "", "Yes", "OK")
        Assert.Equal({"Confirm?", "Error:"}, Titles)
        Assert.Equal("***", form.Label9.Text)
        Assert.True(form.Button1.Enabled)
        ' An empty time is refused the same way.
        form.TextBox5.Text = "4" : form.TextBox2.Text = ""
        Assert.Equal({"Confirm?", "Error:"}, Answering({"Yes", "OK"}, AddressOf form.Button1.PerformClick))
        Assert.Equal("***", form.Label1.Text)
    End Sub

    <Fact>
    Public Sub BankBust()
        ' A bank of 0.5 covers the base stake of 300 / 700 = 0.43, but not the stake after one loss at
        ' odds 2: (0.43 + 0.43 * 1.8) / 2 = 0.6, plus 5% = 0.63.
        Dim form As Form1 = EnterBet(BankLine(0.5, 300) & Record(2, 0.5, "L"), "2", "Yes", "OK")
        ' A bust clears the bet: the placeholder returns, the time box empties and the stake falls
        ' to 0.00.
        Assert.Equal({"Confirm?", "Bank Bust!"}, Titles)
        Assert.Equal("***", form.Label1.Text)
        Assert.Equal("", form.TextBox2.Text)
        Assert.Equal("0.00", form.TextBox10.Text)
    End Sub

    <Fact>
    Public Sub UpdateOdds()
        Dim form As Form1 = EnterBet(LosingRun, "4.5")
        ' "1,5", 0 and 10000 are each refused before 3 is accepted; the two range errors come
        ' fifth and seventh in the dialog order.
        Dim titles = Answering({"1,5|OK", "OK", "0|OK", "OK", "10000|OK", "OK", "3|OK"}, AddressOf form.Button4.PerformClick)
        Assert.Equal("Odds Error", titles(3))
        Assert.Equal("Odds Error", titles(5))
        ' (10 + 0.7714) / 3 = 3.5905, plus 4.5% = 3.7520
        Assert.Equal("3.75", form.TextBox10.Text)
        Assert.Equal("3", form.Label9.Text)
    End Sub

    <Fact>
    Public Sub Rule4KeepsStake()
        Dim form As Form1 = EnterBet(LosingRun, "4.5")
        ' Rule 4 puts the new odds 4 in both the box and the label, but the stake stays at 2.51.
        Answering({"4|OK"}, AddressOf form.Button5.PerformClick)
        Assert.Equal("4", form.TextBox5.Text)
        Assert.Equal("4", form.Label9.Text)
        Assert.Equal("2.51", form.TextBox10.Text)
    End Sub

    <Fact>
    Public Sub ConfirmLost()
        Dim form As Form1 = EnterBet(LosingRun, "4.5")
        ' The loss takes 2.51 from 290, leaving 287.49. The bank line is rewritten, a record is
        ' appended, the bet count rises to 2 and the entry is cleared.
        ClickOn(form.CKB2)
        Assert.Equal({"Confirm?"}, Answering({"Yes"}, AddressOf form.Button2.PerformClick))
        Assert.Equal("287.49", form.TextBox1.Text)
        Assert.Equal(BankLine(287.49, 300) & Record(4.5, 290, "L") & Record(4.5, 287.49, "L"), IO.File.ReadAllText("Horsehistory.txt").Replace(vbLf, vbCrLf))
        Assert.Equal("2", form.Label21.Text)
        Assert.Equal("***", form.Label1.Text)
    End Sub

    <Fact>
    Public Sub ConfirmWonLessCommission()
        Dim form As Form1 = EnterBet(LosingRun, "4.5")
        ' A 5% commission is entered, and ticking CKB1 unticks CKB2, so only one result can be
        ' confirmed.
        form.TextBox8.Text = "5"
        ClickOn(form.CKB2) : ClickOn(form.CKB1)
        Assert.False(form.CKB2.Checked)
        Answering({"Yes"}, AddressOf form.Button2.PerformClick)
        ' 2.51 * 4.5 = 11.295, less 5% = 10.73, on a bank of 290
        Assert.Equal("300.73", form.TextBox1.Text)
        ' 290 + 10.73 = 300.73; the stake itself is not added back.
        Assert.EndsWith("W", IO.File.ReadAllLines("Horsehistory.txt").Last())
    End Sub

    <Fact>
    Public Sub ConfirmNeedsResult()
        Dim form As Form1 = EnterBet(LosingRun, "4.5")
        ' With no result ticked, confirming gives an error, and the file keeps its bank line and
        ' one record.
        Assert.Equal({"Error:"}, Answering({"OK"}, AddressOf form.Button2.PerformClick))
        Assert.Equal(2, IO.File.ReadAllLines("Horsehistory.txt").Length)
    End Sub

    <Fact>
    Public Sub ClearResetsBet()
        Dim form As Form1 = EnterBet(LosingRun, "4.5")
        ' Clearing restores the placeholders and a zero stake, reopens entry and locks the result
        ' controls.
        form.Button3.PerformClick()
        Assert.Equal({"***", "***", "", "0.00"}, {form.Label1.Text, form.Label9.Text, form.TextBox5.Text, form.TextBox10.Text})
        Assert.True(form.Button1.Enabled And form.TextBox2.Enabled)
        Assert.False(form.Button2.Enabled Or form.CKB1.Enabled)
    End Sub

    <Fact>
    Public Sub SafetyRecalculatesLosingRun()
        Dim form As Form1 = EnterBet(LosingRun, "4.50")
        ' Safety ON drops the 5% from the recovery stake, and turning it off brings the 2.51 back.
        ClickOn(form.Label46)
        Assert.Equal("Safety ON", form.Label46.Text)
        ' (10 + 0.7714) / 4.5 = 2.39
        Assert.Equal("2.39", form.TextBox10.Text)
        ClickOn(form.Label46)
        Assert.Equal("Safety OFF", form.Label46.Text)
        Assert.Equal("2.51", form.TextBox10.Text)
    End Sub

    <Fact>
    Public Sub ExchangeMinimumStake()
        Dim form As Form1 = EnterBet(BankLine(300, 300), "4")
        ' Exchange raises the 0.43 base stake to 2.00, and Bookmaker brings it back.
        form.ComboBox1.Text = "Exchange"
        Assert.Equal("2.00", form.TextBox10.Text)
        form.ComboBox1.Text = "Bookmaker"
        Assert.Equal("0.43", form.TextBox10.Text)
    End Sub

    <Fact>
    Public Sub CommaIsRefused()
        Dim form As Form1 = OpenBehindCode(LosingRun)
        For Each box As TextBox In {form.TextBox2, form.TextBox3, form.TextBox4, form.TextBox5, form.TextBox8}
            ' Each text box refuses a comma with one warning and loses the comma.
            Assert.Equal({"SystemBanker"}, Answering({"OK"}, Sub() box.Text = "3,5"))
            Assert.DoesNotContain(",", box.Text)
        Next
    End Sub

End Class
