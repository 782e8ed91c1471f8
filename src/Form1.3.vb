Option Strict Off
Option Explicit On
Imports System.Drawing.Bitmap


Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' f is a form field, not a local, so every loop that uses it shares one counter. When clearing
    ''' TextBox4 re-enters its handler, that inner For sets f back to 1, and the outer loop then
    ''' carries on from 2.
    ''' </summary>
    Private f As Integer      'used in loops etc
    Private BaseStake As Single
    Private Stake As Single
    Private NewStake As Single
    ''' <summary>
    ''' Each array here declared with 9999 holds 10000 slots, indexed 0 to 9999. Label46_Click reads
    ''' StrResult(Count), so Count must stay inside that range or the read throws.
    ''' </summary>
    Private StrResult(9999) As String
    Private StakeTot As Single
    ''' <summary>
    ''' Both names take the MsgBoxResult type, as do the names in each shared declaration below.
    ''' </summary>
    Private Ans, MsgBank As MsgBoxResult
    Private Count, LR, AllLost As Integer
    Private Data, WL As String
    ''' <summary>
    ''' These five arrays are the same length as StrResult, so one index such as Count can address a
    ''' matching entry in each.
    ''' </summary>
    Private History(9999), DataDisplay(9999), StrTime(9999), StrCourse(9999), StrSel(9999) As String
    Private StrOdds(9999), StrBank(9999) As Single
    ''' <summary>
    ''' All twelve names are Single, so values such as Bank and Stake carry float rounding, which
    ''' Format later hides to two decimals.
    ''' </summary>
    Private Bank, StartBank, NewBank, StakeRem, AvOdds, PeakBank, XStep, YScale, x, y, x1, y1 As Single
    Private Live As Boolean
    Private objGraph As Graphics
    ''' <summary>
    ''' These four field initializers run once when the form is constructed, so they keep that
    ''' moment's date and hour and are never refreshed.
    ''' </summary>
    Private TodayDate As Integer = Now.Day
    Private TodayMonth As Integer = Now.Month
    Private TodayYear As Integer = Now.Year
    Private TodayHour As Integer = Now.Hour

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach to these controls.
    ''' </summary>
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox

#Region "TextBox 4"
    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        For f = 1 To Len(TextBox4.Text)
            If Mid(TextBox4.Text, f, 1) = "," Then
                MsgBox("Unacceptable Character ','")
                ' Clearing the box fires this handler again, and that call's loop runs zero times.
                ' The outer loop's bound was fixed on entry, and Mid past the end returns "", so
                ' its remaining passes find no comma.
                TextBox4.Text = ""
            End If
        Next f
    End Sub

#End Region

#Region "Safety"

    ''' <summary>
    ''' The mode is toggled before the stake is recalculated, so one click switches the mode and
    ''' immediately rewrites TextBox10 under the new mode. The result is recomputed only when the
    ''' entry at Count is "L" and Label9 is not "***"; otherwise TextBox10 keeps its old text.
    ''' </summary>
    Private Sub Label46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label46.Click

        ' The label text is the mode flag; any other text leaves it unchanged and neither
        ' calculation runs.
        If Label46.Text = "Safety OFF" Then
            Label46.Text = "Safety ON"
            ' Red shows the ON state and Blue the OFF state, so the colour always matches the text
            ' set beside it.
            Label46.ForeColor = System.Drawing.Color.Red
        ElseIf Label46.Text = "Safety ON" Then
            Label46.Text = "Safety OFF"
            Label46.ForeColor = System.Drawing.Color.Blue
        End If
        'this tries to keep the stake at minimal level
        '          profit            stake
        If StrResult(Count) = "L" And Not Label9.Text = "***" And Label46.Text = "Safety ON" Then
            ' StakeTot 10, BaseStake 5, odds 3 gives (10 + 9) / 3 = 6.33. TextBox5 must parse with
            ' CDbl or this throws.
            Stake = (StakeTot + (BaseStake * 1.8)) / CDbl(TextBox5.Text)
            ' "####0.00" always shows at least one whole digit and exactly two decimals, so 6.3333
            ' displays as "6.33" and 0.5 as "0.50".
            TextBox10.Text = Format(Stake, "####0.00")
        End If

        '          profit            stake
        If StrResult(Count) = "L" And Not Label9.Text = "***" And Label46.Text = "Safety OFF" Then
            ' Adds NewStake, then 5% more: (10 + 9 + 6) / 3 = 8.33, then 8.75.
            Stake = ((StakeTot + (BaseStake * 1.8) + NewStake)) / CDbl(TextBox5.Text)
            ' This multiplies by 1.05, so OFF mode always asks for more than the bare recovery
            ' figure; with equal StakeTot and odds, OFF never gives a smaller stake than ON.
            Stake = Stake + (Stake * 0.05)
            TextBox10.Text = Format(Stake, "####0.00")
        End If

    End Sub

#End Region

#Region "Bookie Links"
    ''' <summary>
    ''' Each item opens its link in the default browser; only the id differs.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' The link is passed to Process.Start as a file name, and any exception it raises leaves
        ' the click handler uncaught, since none of these handlers has a Try block.
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=56")
    End Sub

    Private Sub BetDaqToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BetDaqToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=70")
    End Sub

    Private Sub BetfairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BetfairToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=55")
    End Sub

    Private Sub BlueSquareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlueSquareToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=67")
    End Sub

    Private Sub SportingOddsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SportingOddsToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=58")
    End Sub

    Private Sub VCBetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VCBetToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=57")
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=60")
    End Sub

    Private Sub BetFredToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BetFredToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=69")
    End Sub

    Private Sub WilliamHillToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WilliamHillToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=62")
    End Sub

    Private Sub LadbrokesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LadbrokesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=59")
    End Sub

    Private Sub StanJamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StanJamesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.shortlinks.example/?module=ShortURL&id=65")

    End Sub
#End Region

End Class
