' Lets the user edit up to ten program names, keeping them in the shared prog1 to prog10 values
' and in the Prog1 to Prog10 columns of the SettingsRate row whose ComputerName is "Computer
' Timer". On open, the form fills its text boxes from the shared values, so those values must
' already be set before it is shown. Saving checks every box, then copies the text into the shared
' values and their lowercase partners. It then updates the database row and closes the form.
Imports System.Data.OleDb

Public Class Formcloseprog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built once per form instance from the application's base directory and the password in dbp,
    ''' so dbp must hold its value before the form is constructed.
    ''' </summary>
    Dim myconnectionstringtime As String = "Provider=Microsoft.Jet.oLEDB.4.0;Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "interopt.dll;Jet OLEDB:Database Password=" & dbp
    ''' <summary>
    ''' One handler serves all ten boxes: character code 39, the apostrophe, is swallowed by setting
    ''' Handled, and a message is shown for each attempt. Only typed keys pass through here; text
    ''' assigned from code, as in the Load handler, is not filtered.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress, TextBox3.KeyPress, TextBox4.KeyPress, TextBox5.KeyPress, TextBox6.KeyPress, TextBox7.KeyPress, TextBox8.KeyPress, TextBox9.KeyPress, TextBox10.KeyPress
        Select Case Asc(e.KeyChar)
            Case 39
                MsgBox("Invalid character used.", MsgBoxStyle.Information, "ZenraVex")
                e.Handled = True
        End Select
    End Sub


    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        ' Each box is lowercased before comparing, so "ZenraVexClient" or "TMNTR" are rejected
        ' too, but surrounding spaces are not trimmed. Boxes are checked in order, and the first
        ' match focuses and selects that box and leaves without writing anything.
        If TextBox1.Text.ToLower = "zenravexclient" Or TextBox1.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox1.Focus()
            TextBox1.SelectAll()
            Exit Sub
        End If

        If TextBox2.Text.ToLower = "zenravexclient" Or TextBox2.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox2.Focus()
            TextBox2.SelectAll()
            Exit Sub
        End If

        If TextBox3.Text.ToLower = "zenravexclient" Or TextBox3.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox3.Focus()
            TextBox3.SelectAll()
            Exit Sub
        End If

        If TextBox4.Text.ToLower = "zenravexclient" Or TextBox4.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox4.Focus()
            TextBox4.SelectAll()
            Exit Sub
        End If

        If TextBox5.Text.ToLower = "zenravexclient" Or TextBox5.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox5.Focus()
            TextBox5.SelectAll()
            Exit Sub
        End If

        If TextBox6.Text.ToLower = "zenravexclient" Or TextBox6.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox6.Focus()
            TextBox6.SelectAll()
            Exit Sub
        End If

        If TextBox7.Text.ToLower = "zenravexclient" Or TextBox7.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox7.Focus()
            TextBox7.SelectAll()
            Exit Sub
        End If

        If TextBox8.Text.ToLower = "zenravexclient" Or TextBox8.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox8.Focus()
            TextBox8.SelectAll()
            Exit Sub
        End If

        If TextBox9.Text.ToLower = "zenravexclient" Or TextBox9.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox9.Focus()
            TextBox9.SelectAll()
            Exit Sub
        End If

        If TextBox10.Text.ToLower = "zenravexclient" Or TextBox10.Text.ToLower = "tmntr" Then
            MsgBox("Cannot close 'ZenraVexClient' program.", MsgBoxStyle.Information, "ZenraVex")
            TextBox10.Focus()
            TextBox10.SelectAll()
            Exit Sub
        End If

        ' The shared values change before the database write, so they keep the new names even if
        ' that write fails.
        prog1 = TextBox1.Text
        prog2 = TextBox2.Text
        prog3 = TextBox3.Text
        prog4 = TextBox4.Text
        prog5 = TextBox5.Text
        prog6 = TextBox6.Text
        prog7 = TextBox7.Text
        prog8 = TextBox8.Text
        prog9 = TextBox9.Text
        prog10 = TextBox10.Text

        ' Lowercase copies are taken from the values just assigned, not read back from the boxes.
        prog1l = prog1.ToLower

        prog2l = prog2.ToLower

        prog3l = prog3.ToLower

        prog4l = prog4.ToLower

        prog5l = prog5.ToLower

        prog6l = prog6.ToLower

        prog7l = prog7.ToLower

        prog8l = prog8.ToLower

        prog9l = prog9.ToLower

        prog10l = prog10.ToLower

        Try

            Dim OleConnt As New OleDb.OleDbConnection(myconnectionstringtime)
            OleConnt.Open()
            ' OleDb fills the ? placeholders by position and ignores the parameter names, so the
            ' AddWithValue calls must stay in Prog1 to Prog10 order. If no row has that
            ' ComputerName, the update changes zero rows without raising an error.
            Dim OleCmd As New System.Data.OleDb.OleDbCommand("Update SettingsRate Set Prog1 = ?,Prog2 = ?,Prog3 = ?,Prog4 = ?,Prog5 = ?,Prog6 = ?,Prog7 = ?,Prog8 = ?,Prog9 = ?,Prog10 = ? where ComputerName ='" & "Computer Timer" & "'", OleConnt)
            OleCmd.Parameters.AddWithValue("@Prog1", prog1)
            OleCmd.Parameters.AddWithValue("@Prog2", prog2)
            OleCmd.Parameters.AddWithValue("@Prog3", prog3)
            OleCmd.Parameters.AddWithValue("@Prog4", prog4)
            OleCmd.Parameters.AddWithValue("@Prog5", prog5)
            OleCmd.Parameters.AddWithValue("@Prog6", prog6)
            OleCmd.Parameters.AddWithValue("@Prog7", prog7)
            OleCmd.Parameters.AddWithValue("@Prog8", prog8)
            OleCmd.Parameters.AddWithValue("@Prog9", prog9)
            OleCmd.Parameters.AddWithValue("@Prog10", prog10)
            OleCmd.ExecuteNonQuery()
            OleCmd.Dispose()
            OleConnt.Close()

        Catch ex As Exception
            ' Any failure in opening, building or running the command shows the full exception
            ' text and closes the form.
            MsgBox(ex.ToString)
            Me.Close()
        End Try

        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the shared values into the boxes, so reopening the form shows the names from the last
    ''' successful or failed save in this session.
    ''' </summary>
    Private Sub Formcloseprog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox1.Text = prog1
        TextBox2.Text = prog2
        TextBox3.Text = prog3
        TextBox4.Text = prog4
        TextBox5.Text = prog5
        TextBox6.Text = prog6
        TextBox7.Text = prog7
        TextBox8.Text = prog8
        TextBox9.Text = prog9
        TextBox10.Text = prog10

    End Sub

End Class
