Imports SystemBanker

''' <summary>
''' Checks how Form1 opens before the code in TextBox7 is accepted.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub OpensLocked()
        Dim form As Form1 = OpenForm()
        ' Bet entry and Buttons 1 and 2 are locked, along with the four money menu items, while
        ' TextBox7 stays open.
        For Each locked As Control In {form.Button1, form.Button2, form.TextBox2, form.TextBox3, form.TextBox4, form.TextBox5}
            Assert.False(locked.Enabled)
        Next
        Assert.False(form.ResetAllFilesToolStripMenuItem.Enabled Or form.ResetBankToolStripMenuItem.Enabled Or
                     form.AddToolStripMenuItem.Enabled Or form.RetrieveMoneyToolStripMenuItem.Enabled)
        Assert.True(form.TextBox7.Enabled)
        ' The combo boxes open on Bookmaker and GMT.
        Assert.Equal("Bookmaker", form.ComboBox1.Text)
        Assert.Equal("GMT", form.ComboBox2.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub WrongCodeStaysLocked()
        Dim form As Form1 = OpenForm()
        ' A wrong code opens no dialog, unlocks nothing and creates no history file.
        Dim titles = Answering({}, Sub() form.TextBox7.Text = "1")
        Assert.Empty(titles)
        Assert.False(form.Button1.Enabled Or form.ResetBankToolStripMenuItem.Enabled)
        Assert.False(IO.File.Exists("Horsehistory.txt"))
        form.Close()
    End Sub

End Class
