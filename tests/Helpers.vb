Imports System.Reflection
Imports SystemBanker

''' <summary>
''' Opens Form1 in a folder of its own with the given Horsehistory.txt, and answers its dialogs.
''' </summary>
Friend Module Helpers

    Friend Function OpenForm(Optional ByVal history As String = Nothing) As Form1
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        If history IsNot Nothing Then IO.File.WriteAllText("Horsehistory.txt", history)
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>Starts behind the daily code: does what TextBox7 does once the code is right.</summary>
    Friend Function OpenBehindCode(ByVal history As String) As Form1
        Dim form As Form1 = OpenForm(history)
        For Each item In {form.ResetAllFilesToolStripMenuItem, form.ResetBankToolStripMenuItem, form.AddToolStripMenuItem, form.RetrieveMoneyToolStripMenuItem}
            item.Enabled = True
        Next
        Assert.Empty(Answering({}, Sub() Invoke(form, "MainProg")))
        Return form
    End Function

    Friend Sub Invoke(ByVal form As Form1, ByVal method As String)
        GetType(Form1).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
    End Sub

    ''' <summary>Clicks a control that has no PerformClick (Label, CheckBox), through its Click event.</summary>
    Friend Sub ClickOn(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Friend Function Field(ByVal form As Form1, ByVal name As String) As Object
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    ''' <summary>
    ''' A bet record in the file's fixed columns: time 8, course 18, selection 20, odds 7, bank 12, result.
    ''' </summary>
    Friend Function Record(ByVal odds As Single, ByVal bank As Single, ByVal result As String) As String
        Return "14:30".PadRight(8) & "ASCOT".PadRight(18) & "RED RUM".PadRight(20) & Str(odds).PadRight(7) & Str(bank).PadRight(12) & result & vbCrLf
    End Function

    Friend Function BankLine(ByVal bank As Single, ByVal startBank As Single) As String
        Return Str(bank).PadRight(10) & Str(startBank).PadRight(10) & vbCrLf
    End Function

    ''' <summary>
    ''' Runs action while a timer answers each dialog it opens, in turn: "Yes", "OK" ... is the button to
    ''' click, "text|OK" types text into an InputBox first. Returns the dialogs' titles; an unexpected
    ''' dialog is closed and named "unexpected: title".
    ''' </summary>
    Friend Function Answering(ByVal answers() As String, ByVal action As Action) As List(Of String)
        Dim titles As New List(Of String)
        Dim pending As New Queue(Of String)(answers)
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf dialog Is Form1 Or answered.Contains(dialog) Or Not dialog.Visible Then Continue For
                    answered.Add(dialog)
                    If pending.Count = 0 Then titles.Add("unexpected: " & dialog.Text) : dialog.Close() : Continue For
                    titles.Add(dialog.Text)
                    Dim answer() As String = pending.Dequeue().Split("|"c)
                    Dim controls As List(Of Control) = AllControls(dialog)
                    If answer.Length = 2 Then controls.OfType(Of TextBox).First().Text = answer(0)
                    controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = answer.Last()).PerformClick()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Assert.Empty(pending)
        Return titles
    End Function

    Private Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child) : found.AddRange(AllControls(child))
        Next
        Return found
    End Function

End Module
