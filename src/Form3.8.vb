' When PictureBox10 is clicked, the form paints every listed switch, circular progress bar and tab
' control red, stores 3 in couleurtemps, and swaps the four picture-box images so that
' PictureBox10 alone shows its rouge_sel resource.
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click

        ' The value 3 goes into state declared outside this handler, so the choice stays after the
        ' click ends and other code can read it.
        couleurtemps = 3

        ' A switch gets both CheckedOnColor and FillColor, so it looks red whether it is checked
        ' or not.
        GunaGoogleSwitch16.CheckedOnColor = Color.Red
        GunaGoogleSwitch17.CheckedOnColor = Color.Red
        GunaGoogleSwitch18.CheckedOnColor = Color.Red
        GunaGoogleSwitch19.CheckedOnColor = Color.Red

        GunaGoogleSwitch16.FillColor = Color.Red
        GunaGoogleSwitch17.FillColor = Color.Red
        GunaGoogleSwitch18.FillColor = Color.Red
        GunaGoogleSwitch19.FillColor = Color.Red

        ' Red is written straight to ProgressColor, with no check of the bar's current value.
        CircularProgressBar1.ProgressColor = Color.Red
        CircularProgressBar2.ProgressColor = Color.Red
        CircularProgressBar3.ProgressColor = Color.Red
        CircularProgressBar4.ProgressColor = Color.Red

        CircularProgressBar5.ProgressColor = Color.Red
        CircularProgressBar6.ProgressColor = Color.Red
        CircularProgressBar7.ProgressColor = Color.Red
        CircularProgressBar8.ProgressColor = Color.Red

        ' Switches 1 to 15 get the same pair of colors as 16 to 19.
        GunaGoogleSwitch1.CheckedOnColor = Color.Red
        GunaGoogleSwitch1.FillColor = Color.Red
        GunaGoogleSwitch2.FillColor = Color.Red
        GunaGoogleSwitch2.CheckedOnColor = Color.Red
        GunaGoogleSwitch3.FillColor = Color.Red
        GunaGoogleSwitch3.CheckedOnColor = Color.Red
        GunaGoogleSwitch4.FillColor = Color.Red
        GunaGoogleSwitch4.CheckedOnColor = Color.Red
        GunaGoogleSwitch5.FillColor = Color.Red
        GunaGoogleSwitch5.CheckedOnColor = Color.Red
        GunaGoogleSwitch6.FillColor = Color.Red
        GunaGoogleSwitch6.CheckedOnColor = Color.Red
        GunaGoogleSwitch7.FillColor = Color.Red
        GunaGoogleSwitch7.CheckedOnColor = Color.Red
        GunaGoogleSwitch8.FillColor = Color.Red
        GunaGoogleSwitch8.CheckedOnColor = Color.Red
        GunaGoogleSwitch9.FillColor = Color.Red
        GunaGoogleSwitch9.CheckedOnColor = Color.Red
        GunaGoogleSwitch10.FillColor = Color.Red
        GunaGoogleSwitch10.CheckedOnColor = Color.Red
        GunaGoogleSwitch11.FillColor = Color.Red
        GunaGoogleSwitch11.CheckedOnColor = Color.Red
        GunaGoogleSwitch12.FillColor = Color.Red
        GunaGoogleSwitch12.CheckedOnColor = Color.Red
        GunaGoogleSwitch13.FillColor = Color.Red
        GunaGoogleSwitch13.CheckedOnColor = Color.Red
        GunaGoogleSwitch14.FillColor = Color.Red
        GunaGoogleSwitch14.CheckedOnColor = Color.Red
        GunaGoogleSwitch15.FillColor = Color.Red
        GunaGoogleSwitch15.CheckedOnColor = Color.Red

        ' Only SquareColor changes on these six tab controls, and their other colors stay as they
        ' were.
        ChromeTabcontrol1.SquareColor = Color.Red
        ChromeTabcontrol2.SquareColor = Color.Red
        ChromeTabcontrol3.SquareColor = Color.Red
        ChromeTabcontrol4.SquareColor = Color.Red
        ChromeTabcontrol5.SquareColor = Color.Red
        ChromeTabcontrol6.SquareColor = Color.Red

        ' All four images are reset on each click, so a selected image left on PictureBox7, 8 or 9
        ' is cleared and only PictureBox10 stays marked.
        PictureBox7.Image = My.Resources.orange
        PictureBox8.Image = My.Resources.vert
        PictureBox9.Image = My.Resources.bleu
        PictureBox10.Image = My.Resources.rouge_sel

    End Sub

End Class
