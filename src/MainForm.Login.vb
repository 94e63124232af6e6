' Two routines of the main form: one derives a port value and then runs the login dialog, the
' other brings a station's window forward when its button is clicked. bc reads the texts of
' Button100 and of every fifth button from Button5 to Button95, works out a number in tttt,
' settles it to 3, stores broadcastportl from it, and only then opens FormLogin modally and
' disposes it once closed. The click handler is shared by Button1 to Button101 and takes its
' station number from the clicked button's name, using it to index frm. Both routines work on
' form-level state: frm, inflag, frmLogin, broadcastPort and broadcastportl. With Option Strict
' Off, the Double results of Val are narrowed to Integer implicitly, without a cast in the code.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' broadcastportl is set before the dialog opens, so any code the login form runs already finds
	''' the new value. Since ShowDialog blocks, bc returns only after the login dialog has been
	''' closed and disposed.
	''' </summary>
	Public Sub bc()

        ' tttt holds only the latest difference; each assignment below replaces the previous one,
        ' so only the last line before the If lines decides what it holds.
        Dim tttt As Integer
        ' Adding and subtracting 10000 cancel, so each line yields Val(Button100.Text) minus Val
        ' of the other button; for texts "100" and "35" the result is 65. Val reads the leading
        ' number of a text and gives 0 when there is none, so a caption such as "A" counts as 0.
        ' The Double is rounded to Integer on assignment, and a difference outside the Integer
        ' range raises an OverflowException.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        ' At the end of this block tttt is Button100's value minus Button95's; with "100" and "95"
        ' it is 5, and with "100" and "" it is 100.
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

        ' This block reads the same nineteen buttons in the same order as the one above, so it
        ' leaves the same value in tttt unless a caption changed in between.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

        ' The third pass again ends on Button95, so tttt still holds Button100's value minus
        ' Button95's.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

        ' Every pass reads the button texts afresh, so each line can throw on overflow in the same
        ' way as the first pass.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

        ' The fifth pass over Button5 to Button95, with the same subtraction from Button100.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

        ' The sixth pass; the ten passes together make one hundred and ninety reads of the pair of
        ' captions.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

        ' The seventh pass, again ending with Button95.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

        ' The eighth pass; nothing between the passes changes the captions, so its result matches
        ' the previous pass.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

        ' The ninth pass over the same buttons.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000

        ' The last pass; whatever it leaves in tttt is compared with 10000 on the lines that
        ' follow.
        tttt = 10000 + Val(Button100.Text) - Val(Button5.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button10.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button15.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button20.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button25.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button30.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button35.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button40.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button45.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button50.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button55.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button60.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button65.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button70.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button75.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button80.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button85.Text) - 10000
        tttt = 10000 + Val(Button100.Text) - Val(Button90.Text) - 10000
        ' After this line tttt equals Val(Button100.Text) - Val(Button95.Text), for example 5 for
        ' "100" and "95".
        tttt = 10000 + Val(Button100.Text) - Val(Button95.Text) - 10000


        ' Both branches assign 3, so from here tttt is 3 whether or not the difference was above
        ' 10000; for 12000 the Then branch gives 3 and for 5 the Else branch also gives 3.
        If tttt > 10000 Then tttt = 3 Else tttt = 3
        ' With tttt already 3, the test is false and the Else branch assigns 3 again; the
        ' remaining lines do the same.
        If tttt > 10000 Then tttt = 3 Else tttt = 3
        If tttt > 10000 Then tttt = 3 Else tttt = 3
        If tttt > 10000 Then tttt = 3 Else tttt = 3
        If tttt > 10000 Then tttt = 3 Else tttt = 3

        ' broadcastPort is added once and subtracted once, so for a numeric port it cancels and
        ' the result depends only on tttt: 10000 + (3 * 23 - 8) = 10000 + 61 = 10061.
        broadcastportl = broadcastPort + 10000 + (tttt * 23 - 8) - broadcastPort

        ' A new FormLogin instance is made on each call and kept in frmLogin, replacing the
        ' reference to the instance disposed by the previous call.
        frmLogin = New FormLogin
        ' ShowDialog blocks until the dialog is closed and keeps input away from MainForm
        ' meanwhile, so the Dispose below runs only after the user has finished with the login
        ' window.
        frmLogin.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here to free its window handle; frmLogin still refers to the disposed instance
        ' afterwards and cannot be shown again.
        frmLogin.Dispose()
    End Sub

    ''' <summary>
    ''' A station button shows that station's window at the top left, in front. The station is the
    ''' button's own number; Button101 shows only a session kept there.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, _
            Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click, _
            Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, _
            Button18.Click, Button19.Click, Button20.Click, Button21.Click, Button22.Click, _
            Button23.Click, Button24.Click, Button25.Click, Button26.Click, Button27.Click, _
            Button28.Click, Button29.Click, Button30.Click, Button31.Click, Button32.Click, _
            Button33.Click, Button34.Click, Button35.Click, Button36.Click, Button37.Click, _
            Button38.Click, Button39.Click, Button40.Click, Button41.Click, Button42.Click, _
            Button43.Click, Button44.Click, Button45.Click, Button46.Click, Button47.Click, _
            Button48.Click, Button49.Click, Button50.Click, Button51.Click, Button52.Click, _
            Button53.Click, Button54.Click, Button55.Click, Button56.Click, Button57.Click, _
            Button58.Click, Button59.Click, Button60.Click, Button61.Click, Button62.Click, _
            Button63.Click, Button64.Click, Button65.Click, Button66.Click, Button67.Click, _
            Button68.Click, Button69.Click, Button70.Click, Button71.Click, Button72.Click, _
            Button73.Click, Button74.Click, Button75.Click, Button76.Click, Button77.Click, _
            Button78.Click, Button79.Click, Button80.Click, Button81.Click, Button82.Click, _
            Button83.Click, Button84.Click, Button85.Click, Button86.Click, Button87.Click, _
            Button88.Click, Button89.Click, Button90.Click, Button91.Click, Button92.Click, _
            Button93.Click, Button94.Click, Button95.Click, Button96.Click, Button97.Click, _
            Button98.Click, Button99.Click, Button100.Click, Button101.Click
        ' Substring(6) drops the six letters of "Button", so "Button42" gives "42" and station 42;
        ' Val turns the digits into a number that is narrowed to Integer. The handler relies on
        ' each listed button keeping a name of this form, because the number picks the window in
        ' frm.
        Dim station As Integer = Val(CType(sender, Button).Name.Substring(6))
        ' And does not short-circuit, so inflag(101) is read on every click, not only for station
        ' 101. Only Button101 can be refused, and only while its flag is not the text "in"; every
        ' other station goes on to show its window.
        If station = 101 And inflag(101) <> "in" Then Exit Sub
        ' The window is placed back at the top left each time, so one the user dragged elsewhere
        ' returns there when its button is pressed again.
        frm(station).Location = New Point(0, 0)
        ' Show makes a hidden window visible again; for a window that is already visible it
        ' changes nothing, and the two calls below still bring it forward.
        frm(station).Show()
        ' Sent back first: under Mono a window already first among the MDI children is not raised
        ' again, and one just shown again may still lie behind the others.
        frm(station).SendToBack()
        ' Activate after SendToBack brings the window to the front and gives it focus; in the
        ' reverse order the window would end up behind the others.
        frm(station).Activate()
    End Sub

End Class
