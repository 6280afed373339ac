Partial Public Class 実施記録兼確認書
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ShowDialog blocks until Calendar1 closes, so nothing after this call would run while the
    ''' calendar is open.
    ''' </summary>
    Private Sub Label14_Click(sender As System.Object, e As System.EventArgs)
        ' The DialogResult that ShowDialog returns is thrown away, so this handler reads no choice
        ' made in Calendar1 and behaves the same however the calendar is closed.
        Calendar1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each day cell has its own Click and DoubleClick handler. A cell added or renamed needs both
    ''' handlers, or it can only be marked or only be cleared. None of the handlers checks the
    ''' month, so cells 29 to 31 take a mark in any month.
    ''' </summary>
    Private Sub lbl実1_Click(sender As System.Object, e As System.EventArgs) Handles lbl実1.Click
        ' Clicking sets the mark and never toggles it. A second single click on a marked cell
        ' leaves it marked, so only a double-click clears it.
        lbl実1.Text = "●"

    End Sub

    ''' <summary>
    ''' The body names its own label instead of using sender. A handler copied for a new cell must
    ''' have both the Handles clause and the label inside the body renamed, or a click on one cell
    ''' will mark another.
    ''' </summary>
    Private Sub lbl実2_Click(sender As System.Object, e As System.EventArgs) Handles lbl実2.Click
        ' Assigning the same text again does nothing visible, so repeated single clicks are
        ' harmless. The cell's Text is the only place in these handlers where the mark is kept.
        lbl実2.Text = "●"
    End Sub

    ''' <summary>
    ''' Handles binds this method to the label's Click event by its field name. If the label is
    ''' renamed in the designer and this clause is not, the project stops building rather than
    ''' silently losing the handler.
    ''' </summary>
    Private Sub lbl実3_Click(sender As System.Object, e As System.EventArgs) Handles lbl実3.Click
        lbl実3.Text = "●"
    End Sub

    ''' <summary>
    ''' Cell N is handled by lbl実N. For example, a click on the fourth cell runs only this method
    ''' and changes only lbl実4, leaving every other cell as it was.
    ''' </summary>
    Private Sub lbl実4_Click(sender As System.Object, e As System.EventArgs) Handles lbl実4.Click
        lbl実4.Text = "●"
    End Sub

    Private Sub lbl実5_Click(sender As System.Object, e As System.EventArgs) Handles lbl実5.Click
        lbl実5.Text = "●"
    End Sub

    Private Sub lbl実6_Click(sender As System.Object, e As System.EventArgs) Handles lbl実6.Click
        lbl実6.Text = "●"
    End Sub

    Private Sub lbl実7_Click(sender As System.Object, e As System.EventArgs) Handles lbl実7.Click
        lbl実7.Text = "●"
    End Sub

    Private Sub lbl実8_Click(sender As System.Object, e As System.EventArgs) Handles lbl実8.Click
        lbl実8.Text = "●"
    End Sub

    Private Sub lbl実9_Click(sender As System.Object, e As System.EventArgs) Handles lbl実9.Click
        lbl実9.Text = "●"
    End Sub

    ''' <summary>
    ''' Setting Text from code does not raise Click, so a mark put in by another routine goes around
    ''' these handlers. Only a user's click runs this assignment.
    ''' </summary>
    Private Sub lbl実10_Click(sender As System.Object, e As System.EventArgs) Handles lbl実10.Click
        lbl実10.Text = "●"
    End Sub

    Private Sub lbl実11_Click(sender As System.Object, e As System.EventArgs) Handles lbl実11.Click
        lbl実11.Text = "●"
    End Sub

    Private Sub lbl実12_Click(sender As System.Object, e As System.EventArgs) Handles lbl実12.Click
        lbl実12.Text = "●"
    End Sub

    Private Sub lbl実13_Click(sender As System.Object, e As System.EventArgs) Handles lbl実13.Click
        lbl実13.Text = "●"
    End Sub

    Private Sub lbl実14_Click(sender As System.Object, e As System.EventArgs) Handles lbl実14.Click
        lbl実14.Text = "●"
    End Sub

    Private Sub lbl実15_Click(sender As System.Object, e As System.EventArgs) Handles lbl実15.Click
        lbl実15.Text = "●"
    End Sub

    Private Sub lbl実16_Click(sender As System.Object, e As System.EventArgs) Handles lbl実16.Click
        lbl実16.Text = "●"
    End Sub

    ''' <summary>
    ''' No handler here reads any other cell. Marking day 17 depends neither on day 16 nor on day
    ''' 18, and any mix of days may be marked at once.
    ''' </summary>
    Private Sub lbl実17_Click(sender As System.Object, e As System.EventArgs) Handles lbl実17.Click
        lbl実17.Text = "●"
    End Sub

    Private Sub lbl実18_Click(sender As System.Object, e As System.EventArgs) Handles lbl実18.Click
        lbl実18.Text = "●"
    End Sub

    Private Sub lbl実19_Click(sender As System.Object, e As System.EventArgs) Handles lbl実19.Click
        lbl実19.Text = "●"
    End Sub

    Private Sub lbl実20_Click(sender As System.Object, e As System.EventArgs) Handles lbl実20.Click
        lbl実20.Text = "●"
    End Sub

    Private Sub lbl実21_Click(sender As System.Object, e As System.EventArgs) Handles lbl実21.Click
        lbl実21.Text = "●"
    End Sub

    Private Sub lbl実22_Click(sender As System.Object, e As System.EventArgs) Handles lbl実22.Click
        lbl実22.Text = "●"
    End Sub

    Private Sub lbl実23_Click(sender As System.Object, e As System.EventArgs) Handles lbl実23.Click
        lbl実23.Text = "●"
    End Sub

    ''' <summary>
    ''' The mark is a fixed literal typed separately into each of the 31 Click handlers. A change to
    ''' the symbol has to be made in every one of them.
    ''' </summary>
    Private Sub lbl実24_Click(sender As System.Object, e As System.EventArgs) Handles lbl実24.Click
        lbl実24.Text = "●"
    End Sub

    Private Sub lbl実25_Click(sender As System.Object, e As System.EventArgs) Handles lbl実25.Click
        lbl実25.Text = "●"
    End Sub

    Private Sub lbl実26_Click(sender As System.Object, e As System.EventArgs) Handles lbl実26.Click
        lbl実26.Text = "●"
    End Sub

    Private Sub lbl実27_Click(sender As System.Object, e As System.EventArgs) Handles lbl実27.Click
        lbl実27.Text = "●"
    End Sub

    Private Sub lbl実28_Click(sender As System.Object, e As System.EventArgs) Handles lbl実28.Click
        lbl実28.Text = "●"
    End Sub

    Private Sub lbl実29_Click(sender As System.Object, e As System.EventArgs) Handles lbl実29.Click
        lbl実29.Text = "●"
    End Sub

    Private Sub lbl実30_Click(sender As System.Object, e As System.EventArgs) Handles lbl実30.Click
        lbl実30.Text = "●"
    End Sub

    ''' <summary>
    ''' This is the last of the 31 Click handlers. Each of lbl実1 to lbl実31 has exactly one Click
    ''' handler here and one DoubleClick handler below.
    ''' </summary>
    Private Sub lbl実31_Click(sender As System.Object, e As System.EventArgs) Handles lbl実31.Click
        lbl実31.Text = "●"
    End Sub

    ''' <summary>
    ''' A double-click on a label raises Click first and then DoubleClick. The dot set by Click is
    ''' cleared at once, so a double-click always leaves the cell empty, whatever it held before. If
    ''' this assignment moved into Click as a toggle, a double-click would flip the cell twice.
    ''' </summary>
    Private Sub lbl実31_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実31.DoubleClick
        lbl実31.Text = ""
    End Sub

    ''' <summary>
    ''' The DoubleClick handlers run from 31 down to 1, but that order has no effect. Each one is
    ''' found through its Handles clause, not through where it sits in the class.
    ''' </summary>
    Private Sub lbl実30_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実30.DoubleClick
        lbl実30.Text = ""
    End Sub

    ''' <summary>
    ''' Trace for an empty cell: a double-click runs Click, which writes the mark, and then this
    ''' handler, which blanks it again. The cell ends up empty, just as it began.
    ''' </summary>
    Private Sub lbl実29_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実29.DoubleClick
        lbl実29.Text = ""
    End Sub

    Private Sub lbl実28_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実28.DoubleClick
        lbl実28.Text = ""
    End Sub

    Private Sub lbl実27_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実27.DoubleClick
        lbl実27.Text = ""
    End Sub

    Private Sub lbl実26_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実26.DoubleClick
        lbl実26.Text = ""
    End Sub

    Private Sub lbl実25_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実25.DoubleClick
        lbl実25.Text = ""
    End Sub

    Private Sub lbl実24_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実24.DoubleClick
        lbl実24.Text = ""
    End Sub

    Private Sub lbl実23_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実23.DoubleClick
        lbl実23.Text = ""
    End Sub

    ''' <summary>
    ''' A cleared cell and a cell that was never marked both hold empty text. Nothing in these
    ''' handlers records whether a day was marked earlier and then cleared.
    ''' </summary>
    Private Sub lbl実22_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実22.DoubleClick
        lbl実22.Text = ""
    End Sub

    Private Sub lbl実21_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実21.DoubleClick
        lbl実21.Text = ""
    End Sub

    Private Sub lbl実20_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実20.DoubleClick
        lbl実20.Text = ""
    End Sub

    Private Sub lbl実19_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実19.DoubleClick
        lbl実19.Text = ""
    End Sub

    Private Sub lbl実18_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実18.DoubleClick
        lbl実18.Text = ""
    End Sub

    Private Sub lbl実17_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実17.DoubleClick
        lbl実17.Text = ""
    End Sub

    Private Sub lbl実16_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実16.DoubleClick
        lbl実16.Text = ""
    End Sub

    Private Sub lbl実15_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実15.DoubleClick
        lbl実15.Text = ""
    End Sub

    Private Sub lbl実14_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実14.DoubleClick
        lbl実14.Text = ""
    End Sub

    Private Sub lbl実13_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実13.DoubleClick
        lbl実13.Text = ""
    End Sub

    ''' <summary>
    ''' Clearing happens at once with no prompt. These handlers keep no earlier value, so a mistaken
    ''' double-click is undone only by clicking the cell again.
    ''' </summary>
    Private Sub lbl実12_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実12.DoubleClick
        lbl実12.Text = ""
    End Sub

    Private Sub lbl実11_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実11.DoubleClick
        lbl実11.Text = ""
    End Sub

    Private Sub lbl実10_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実10.DoubleClick
        lbl実10.Text = ""
    End Sub

    Private Sub lbl実9_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実9.DoubleClick
        lbl実9.Text = ""
    End Sub

    Private Sub lbl実8_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実8.DoubleClick
        lbl実8.Text = ""
    End Sub

    Private Sub lbl実7_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実7.DoubleClick
        lbl実7.Text = ""
    End Sub

    ''' <summary>
    ''' The body assigns to lbl実6 by name. Copying this handler for another cell means changing both
    ''' the Handles clause and this line to the same label.
    ''' </summary>
    Private Sub lbl実6_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実6.DoubleClick
        lbl実6.Text = ""
    End Sub

    Private Sub lbl実5_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実5.DoubleClick
        lbl実5.Text = ""
    End Sub

    Private Sub lbl実4_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実4.DoubleClick
        lbl実4.Text = ""
    End Sub

    Private Sub lbl実3_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実3.DoubleClick
        lbl実3.Text = ""
    End Sub

    Private Sub lbl実2_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実2.DoubleClick
        lbl実2.Text = ""
    End Sub

    Private Sub lbl実1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lbl実1.DoubleClick
        ' Like the other 30 DoubleClick handlers, this one writes only its own label's text and
        ' touches no other field or control.
        lbl実1.Text = ""
    End Sub

    ''' <summary>
    ''' The copies dialog is modal, so this sheet can't be changed while the copy count is being
    ''' chosen.
    ''' </summary>
    Private Sub btn印刷プレビュー_Click(sender As System.Object, e As System.EventArgs) Handles btn印刷プレビュー.Click
        プリント枚数.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike the copies dialog, the address window is modeless. Day cells can still be marked or
    ''' cleared while it is open.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        メールアドレス.Show()
    End Sub
End Class
