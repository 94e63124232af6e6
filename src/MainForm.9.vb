Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Sets broadcastportl and then shows the operator login as a modal dialog on a new FormLogin.
	''' The method only reads the Text of Button5 through Button100 and takes no arguments. A button
	''' text whose number falls outside Integer range makes a conversion below throw, and then the
	''' login dialog is never reached.
	''' </summary>
	Public Sub bc()

        ' Each assignment below replaces the one before it. Only the last line of the final group,
        ' Button100 minus Button95, carries its value on to the If checks.
        Dim tttt As Integer
        ' Val reads the leading number of a text and returns 0 for empty or non-numeric text, so
        ' "45 min" gives 45 and "" gives 0. The +10000 and -10000 cancel, so with Button100
        ' showing "100" and Button5 showing "5" the result is 95. Val returns a Double. Under
        ' Option Strict Off it is converted to Integer on assignment, with halves rounded to even,
        ' and a value outside Integer range throws OverflowException.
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

        ' This group repeats the one above line for line, as do the groups after it, ten groups in
        ' all. Every line reads both buttons again and replaces tttt again. The value left at the
        ' end is the same as after the first group, provided the texts do not change in between.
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


        ' Both branches assign 3, so after this line tttt is always 3, whatever the button texts
        ' produced. The four lines after it see 3 and leave it at 3.
        If tttt > 10000 Then tttt = 3 Else tttt = 3
        If tttt > 10000 Then tttt = 3 Else tttt = 3
        If tttt > 10000 Then tttt = 3 Else tttt = 3
        If tttt > 10000 Then tttt = 3 Else tttt = 3
        If tttt > 10000 Then tttt = 3 Else tttt = 3

        ' broadcastPort is added and then subtracted, so it cancels out. With tttt fixed at 3, the
        ' offset term is 3 * 23 - 8 = 61, and broadcastportl comes out as 10000 + 61 = 10061
        ' whatever broadcastPort holds and whatever the buttons show.
        broadcastportl = broadcastPort + 10000 + (tttt * 23 - 8) - broadcastPort

        ' A new FormLogin is created on every call and replaces whatever frmLogin referred to
        ' before. Calling bc a second time therefore opens a fresh login form rather than the
        ' earlier one.
        frmLogin = New FormLogin
        ' ShowDialog is modal, so bc does not return until the login form closes. broadcastportl
        ' is already set by then, so code that runs while the dialog is open sees the new value.
        frmLogin.ShowDialog()
    End Sub

End Class
