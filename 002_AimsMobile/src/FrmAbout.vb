Public Class FrmAbout

    Private Sub MnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuClose.Click
        ' Closing dismisses only this form, whereas the registration form's exit menu ends the
        ' whole application.
        Me.Close()

    End Sub

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Paragraphs are separated by two ControlChars.CrLf pairs so that each shows as its own
        ' block, and the assignment replaces whatever text the box held before.
        AbtTxt.Text = "AIMOTIONLESS INVESTMENTS MANAGER uses the same algorithms which found in Robert Lichello's best-selling book on Automatic Investment Management (Or AIM)." + ControlChars.CrLf + ControlChars.CrLf + _
        "This is the same Million-copy best seller that's been in constant publication since the 1970s and is currently in its fourth edition. " + ControlChars.CrLf + ControlChars.CrLf + _
        "Go a lot further with AIMOTIONLESS INVESTMENT MANAGER! " + ControlChars.CrLf + ControlChars.CrLf + _
        "Using Robert Lichello's method as a starting point. AIMOTIONLESS INVESTMENT MANAGER turns your cell phone and computer into a diligent analyst, researcher and advisor and gives you the supermacy to execute automatic, emotion-free, precise and 100% objective recommendations on when to buy and sell. " + ControlChars.CrLf + ControlChars.CrLf + _
        "No more tikcer watching - No more worrying about the ups and downs of the stock market! " + ControlChars.CrLf + ControlChars.CrLf + _
        "A complete tool for investors of all levels! " + ControlChars.CrLf + ControlChars.CrLf + _
        "COPYRIGHT (c) BLUEWING SOFTWARE 2005 (www.bluewingsoft.example) " + ControlChars.CrLf + ControlChars.CrLf + _
        "----------------------"

    End Sub
End Class
