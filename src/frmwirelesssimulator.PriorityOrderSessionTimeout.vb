' Lays out the wireless simulator's "Priority Order > Management User" screen and handles two
' input controls on the same form. The panel routine first calls procto_vis_inviscontrols and then
' shows and fills its own panel, so this panel is the one left visible. The EAP combo box handlers
' swallow keystrokes, so its text cannot be typed or deleted from the keyboard. The
' session-timeout checkbox shows or hides its seconds field and resets the value when turned off.
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears both lists before adding, so repeated calls leave TACACS+ in the first list and
    ''' LOCAL, RADIUS in the second, with no duplicates.
    ''' </summary>
    Private Sub proctoenable_priorityorder_managementuser()
        Call procto_vis_inviscontrols()
        panelpriorityorder.Visible = True
        panelpriorityorder.Dock = DockStyle.Fill
        panelpriorityorder.Location = New System.Drawing.Point(3, 3)
        lblpriorityorder.Text = "Priority Order > Management User"
        lblpriorityorderauthentication.Text = "Authentication"
        lstpriorityorder1.Items.Clear()
        lstpriorityorder1.Items.Add("TACACS+")
        lstpriorityorder2.Items.Clear()
        lstpriorityorder2.Items.Add("LOCAL")
        lstpriorityorder2.Items.Add("RADIUS")

        lblpriorityorder1.Visible = True


    End Sub

    Private Sub cboeapgeneral1_KeyDown(sender As Object, e As KeyEventArgs) Handles cboeapgeneral1.KeyDown
        ' Delete arrives only through KeyDown and not KeyPress, so it is cancelled here.
        If e.KeyCode = Keys.Delete Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboeapgeneral1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboeapgeneral1.KeyPress
        ' Both branches set Handled, so every character, Backspace included, is rejected.
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub chkwlanensessiontimeout_Click(sender As Object, e As EventArgs) Handles chkwlanensessiontimeout.Click
        If chkwlanensessiontimeout.Checked = True Then
            txtwlanensessiontimeout.Visible = True
            lblwlanensessiontimeoutsec.Visible = True
        ElseIf chkwlanensessiontimeout.Checked = False Then
            txtwlanensessiontimeout.Visible = False
            lblwlanensessiontimeoutsec.Visible = False
            txtwlanensessiontimeout.Text = "0"
        End If
    End Sub
End Class
