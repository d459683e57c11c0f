' Builds the simulated controller's Commands pages by reconfiguring a few shared panels
' (panelcommands, panelcommsettime, panelmonitor, panelmgmtserialport) and the labels, combos,
' text boxes and buttons on them. Each proctoenable_ routine first calls procto_vis_inviscontrols,
' then shows and docks one panel and sets its title. Most of them then call a matching helper that
' shows, hides and relabels the shared controls, and finally they set the captions, sizes and
' positions of the action buttons. The same controls serve many pages, so any text, font, border,
' item list or location one page changes must be set again by the next page that needs it. Key
' handlers on the combos drop typed keys so values can only be picked from the lists. The file
' only sets control properties and does not act on the values entered.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports System.IO
Partial Public Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    Private Sub proctoenable_uploadfilecontrols()

        ' Called before anything is shown, so the settings that follow take precedence for every
        ' property they set.
        Call procto_vis_inviscontrols()
        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        ' With Dock set to Fill the panel fills its container, so the Location set above has no
        ' visible effect while it stays docked.
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "Upload File from Controller"
        Call proctovisible_downloaduploadcontrols()

        ' Clearing first keeps repeated visits from appending a second copy of the thirteen file
        ' types. SelectedIndex 0 then picks Configuration.
        cbocommandfiletype.Items.Clear()
        cbocommandfiletype.Items.Add("Configuration")
        cbocommandfiletype.Items.Add("Event Log")
        cbocommandfiletype.Items.Add("Message Log")
        cbocommandfiletype.Items.Add("Trap Log")
        cbocommandfiletype.Items.Add("Crash File")
        cbocommandfiletype.Items.Add("Debug-File")
        cbocommandfiletype.Items.Add("Signature File")
        cbocommandfiletype.Items.Add("PAC (Protected Access Credential)")
        cbocommandfiletype.Items.Add("Radio Core Dump")
        cbocommandfiletype.Items.Add("Invalid Config")
        cbocommandfiletype.Items.Add("Packet Capture")
        cbocommandfiletype.Items.Add("Watchdog Crash File")
        cbocommandfiletype.Items.Add("Panic Crash File")
        cbocommandfiletype.SelectedIndex = 0


        ' This must follow the helper, which left the list holding TFTP and FTP, so index 0
        ' selects TFTP. On an empty list this assignment would throw ArgumentOutOfRangeException.
        cbocommandtransfermode.SelectedIndex = 0
        ' Overrides the empty text the helper wrote into the IP box.
        txtcommandipaddress.Text = "0.0.0.0"

        '-- To invoke the controls
        butcommanddownload.Visible = True
        ' butcommanddownload is reused by several pages. Its caption, size and visibility are set
        ' on each page, and here it is the Upload action.
        butcommanddownload.Text = "Upload"

        ' The helper makes retries and timeout visible for the download layout. Upload hides them
        ' and places the path and name fields at fixed spots.
        lblcommmaxretries.Visible = False
        txtcommandmaxretries.Visible = False
        lblcommtimeout.Visible = False
        txtcommandtimeout.Visible = False

        lblcommfilepath.Visible = True
        lblcommfilepath.Location = New Drawing.Point(37, 207)
        lblcommfilename.Visible = True
        lblcommfilename.Location = New Drawing.Point(37, 239)

        txtcommandfilepath.Visible = True
        txtcommandfilepath.Location = New Drawing.Point(184, 204)
        txtcommandfilename.Visible = True
        txtcommandfilename.Location = New Drawing.Point(184, 237)

        ' Both buttons are 86 wide. Clear at x 495 ends at 581, which leaves a 7-pixel gap before
        ' the upload button at 588.
        butcommandclear.Text = "Clear"
        butcommandclear.Size = New System.Drawing.Size(86, 29)
        butcommanddownload.Size = New System.Drawing.Size(86, 29)
        butcommandclear.Location = New Drawing.Point(495, 21)
        butcommanddownload.Location = New Drawing.Point(588, 21)
        ' Puts the shared combo back at y 104, because the config-boot helper moves it to y 175.
        cbocommandtransfermode.Location = New System.Drawing.Point(184, 104)
    End Sub

    ''' <summary>
    ''' Offers two actions on the two shared buttons: download becomes Reboot without Save and clear
    ''' becomes Save &amp; Reboot. The warning text comes from the helper.
    ''' </summary>
    Private Sub proctoenable_Rebootcontrols()
        Call procto_vis_inviscontrols()
        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "System Reboot"
        Call proctoinvisible_rebootcontrols()

        butcommanddownload.Visible = True
        butcommanddownload.Text = "Reboot without Save"
        ' Widened to 133 so the longer caption fits. The button still starts at x 588.
        butcommanddownload.Size = New System.Drawing.Size(133, 29)

        ' A doubled ampersand in a WinForms caption shows one ampersand. A single one would
        ' instead underline the next letter as a mnemonic.
        butcommandclear.Text = "Save && Reboot"
        butcommandclear.Size = New System.Drawing.Size(114, 29)
        ' This button is 114 wide, so it starts 30 pixels left of the usual 495. Its right edge is
        ' 465 + 114 = 579, close to the 581 of an 86-wide button at 495.
        butcommandclear.Location = New Drawing.Point(465, 21)
        butcommanddownload.Location = New Drawing.Point(588, 21)

    End Sub

    ''' <summary>
    ''' Only the clear button is used, captioned Apply, and the download button is hidden. The image
    ''' versions and the Primary/Backup picker come from the helper.
    ''' </summary>
    Private Sub proctoenable_configbootcontrols()
        Call procto_vis_inviscontrols()
        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "Config Boot Image"
        Call proctoinvisible_configbootcontrols()

        butcommanddownload.Visible = False
        butcommandclear.Text = "Apply"
        butcommandclear.Size = New System.Drawing.Size(86, 29)
        butcommandclear.Location = New Drawing.Point(495, 21)
    End Sub

    ''' <summary>
    ''' Same shape as the config-boot page: one Reset button, explanatory text in lblcommfiletype,
    ''' and the other inputs hidden by the helper.
    ''' </summary>
    Private Sub proctoenable_factorydefault()
        Call procto_vis_inviscontrols()
        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "Reset to Factory Default"
        Call proctoinvisible_factorydefaultcontrols()

        butcommanddownload.Visible = False

        butcommandclear.Text = "Reset"
        butcommandclear.Size = New System.Drawing.Size(86, 29)
        butcommandclear.Location = New Drawing.Point(495, 21)
    End Sub

    ''' <summary>
    ''' Returns the shared command controls to the download/upload layout. It resets the caption,
    ''' font and border of the labels that the other command pages in this file overwrite. It
    ''' refills the transfer-mode list with TFTP and FTP without selecting an item, and it empties
    ''' the IP and retries boxes, so callers must set selections and defaults after it returns.
    ''' </summary>
    Private Sub proctovisible_downloaduploadcontrols()
        lblcommfiletype.Visible = True
        ' The border is reset because the message-logs helper gives this label a single frame.
        lblcommfiletype.BorderStyle = BorderStyle.None
        lblcommfiletype.Text = "File Type"
        ' 10 pt regular undoes the 12 pt bold heading set by the config-boot and reboot-cancel
        ' helpers.
        lblcommfiletype.Font = New Drawing.Font("Times New Roman", 10.0!, FontStyle.Regular)
        lblcommtransmode.Text = "Transfer Mode"
        cbocommandfiletype.Visible = True
        lblcommtransmode.Visible = True
        ' After Clear the combo has no selection until the caller sets SelectedIndex.
        cbocommandtransfermode.Items.Clear()
        cbocommandtransfermode.Items.Add("TFTP")
        cbocommandtransfermode.Items.Add("FTP")
        cbocommandtransfermode.Visible = True
        lblcommserverdetails.Visible = True
        lblcommserverdetails.Text = "Server Details"
        lblcommipaddr.Visible = True
        lblcommipaddr.Text = "IP Address"
        txtcommandipaddress.Visible = True
        ' Border, background and ReadOnly are forced here so the IP box is editable whatever state
        ' it was left in.
        txtcommandipaddress.BorderStyle = BorderStyle.FixedSingle
        txtcommandipaddress.BackColor = System.Drawing.Color.White
        txtcommandipaddress.Text = ""

        txtcommandipaddress.ReadOnly = False

        lblcommmaxretries.Visible = True
        lblcommmaxretries.Text = "Maximum retries"
        txtcommandmaxretries.Visible = True
        txtcommandmaxretries.Text = ""

        lblcommtimeout.Visible = True

        txtcommandtimeout.Visible = True

        lblcommfilepath.Visible = True

        txtcommandfilepath.Visible = True

        lblcommfilename.Visible = True

        txtcommandfilename.Visible = True
    End Sub

    ''' <summary>
    ''' Turns lblcommfiletype into a multi-line warning and hides the other fifteen controls that
    ''' the upload helper shows. The breaks are hard vbCrLf breaks, so the label's width does not
    ''' reflow the text.
    ''' </summary>
    Private Sub proctoinvisible_rebootcontrols()
        lblcommfiletype.Visible = True
        lblcommfiletype.BorderStyle = BorderStyle.None
        lblcommfiletype.Text = "Warning: The configuration of the controller is" + vbCrLf + "changed and not saved yet. Click on Save and" + vbCrLf + "Reboot  to save the changes before the controller is" + vbCrLf + "rebooted, or click on Reboot without Save to" + vbCrLf + "reboot the controller without saving the changes." + vbCrLf + "Please be aware that in either case, all the " + vbCrLf + "connections will be lost. To regain the connection," + vbCrLf + "please log in again after the controller is rebooted."
        lblcommfiletype.Font = New Drawing.Font("Times New Roman", 10.0!, FontStyle.Regular)
        cbocommandfiletype.Visible = False
        lblcommtransmode.Visible = False
        cbocommandtransfermode.Visible = False
        lblcommserverdetails.Visible = False
        lblcommipaddr.Visible = False
        txtcommandipaddress.Visible = False
        lblcommmaxretries.Visible = False
        txtcommandmaxretries.Visible = False

        lblcommtimeout.Visible = False

        txtcommandtimeout.Visible = False

        lblcommfilepath.Visible = False

        txtcommandfilepath.Visible = False

        lblcommfilename.Visible = False

        txtcommandfilename.Visible = False

    End Sub

    ''' <summary>
    ''' Same pattern as the reboot helper with different text. Each of these helpers lists the
    ''' panel's controls one by one, so a control added to the panel has to be handled in each of
    ''' them.
    ''' </summary>
    Private Sub proctoinvisible_factorydefaultcontrols()
        lblcommfiletype.Visible = True
        lblcommfiletype.BorderStyle = BorderStyle.None
        lblcommfiletype.Text = "Reset all configuration parameters to their factory" + vbCrLf + "default values. For factory default values to take" + vbCrLf + "effect, you need to reboot Controller without saving" + vbCrLf + "the configuration. Once the Controller comes up," + vbCrLf + "have a serial session available to complete the" + vbCrLf + "installation wizard to set up your Controller for " + vbCrLf + "network connectivity."
        lblcommfiletype.Font = New Drawing.Font("Times New Roman", 10.0!, FontStyle.Regular)
        cbocommandfiletype.Visible = False
        lblcommtransmode.Visible = False
        cbocommandtransfermode.Visible = False
        lblcommserverdetails.Visible = False
        lblcommipaddr.Visible = False
        txtcommandipaddress.Visible = False
        lblcommmaxretries.Visible = False
        txtcommandmaxretries.Visible = False

        lblcommtimeout.Visible = False

        txtcommandtimeout.Visible = False

        lblcommfilepath.Visible = False

        txtcommandfilepath.Visible = False

        lblcommfilename.Visible = False

        txtcommandfilename.Visible = False

    End Sub
    ''' <summary>
    ''' Builds a read-only status view: a bold heading, the image versions as fixed text in
    ''' lblcommtransmode, and the shared transfer-mode combo turned into a Primary/Backup picker
    ''' moved down to y 175. Because the combo's items and position are replaced here, the upload
    ''' page refills the combo and moves it back.
    ''' </summary>
    Private Sub proctoinvisible_configbootcontrols()
        lblcommfiletype.Visible = True
        ' The dashes under the heading are part of the text, not a separate control.
        lblcommfiletype.Text = "General" + vbCrLf + "-------------------------------------------------------------"
        lblcommfiletype.BorderStyle = BorderStyle.None
        lblcommfiletype.Font = New Drawing.Font("Times New Roman", 12.0!, FontStyle.Bold)
        lblcommtransmode.Visible = True
        ' Space(8) inserts eight blanks between each caption and its value. Times New Roman is
        ' proportional, so the two rows line up only roughly.
        lblcommtransmode.Text = "Primary Image" + Space(8) + "7.0.252.0 (default) (active)" + vbCrLf + "Backup Image" + Space(8) + "5.2.193.0"
        cbocommandfiletype.Visible = False
        cbocommandtransfermode.Visible = True
        cbocommandtransfermode.Items.Clear()
        cbocommandtransfermode.Items.Add("Primary")
        cbocommandtransfermode.Items.Add("Backup")
        ' Index 0 selects Primary.
        cbocommandtransfermode.SelectedIndex = 0
        cbocommandtransfermode.Location = New Drawing.Point(184, 175)
        lblcommserverdetails.Visible = True
        lblcommserverdetails.Text = "Config Boot Image"
        lblcommipaddr.Visible = True
        lblcommipaddr.Text = "Image"
        txtcommandipaddress.Visible = False
        lblcommmaxretries.Visible = False
        txtcommandmaxretries.Visible = False

        lblcommtimeout.Visible = False

        txtcommandtimeout.Visible = False

        lblcommfilepath.Visible = False

        txtcommandfilepath.Visible = False

        lblcommfilename.Visible = False

        txtcommandfilename.Visible = False

    End Sub

    ''' <summary>
    ''' Uses panelmonitor instead of panelcommands. The title goes in lblmonitortext, the body in
    ''' lblmonitortext2, and the other monitor labels are hidden. butaddgroup serves as the Clear
    ''' button at 86 by 29.
    ''' </summary>
    Private Sub proctoenable_loginbanner()
        Call procto_vis_inviscontrols()
        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill

        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Login Banner"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Drawing.Font("Times New Roman", 10.0!, FontStyle.Regular)
        lblmonitortext2.Text = "Login Banner"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False

        butaddgroup.Visible = True
        butaddgroup.Text = "Clear"
        butaddgroup.Size = New System.Drawing.Size(86, 29)

    End Sub

    ''' <summary>
    ''' The title shows the expected argument format. No date or time input is shown, only the
    ''' warning text and a single Reboot button.
    ''' </summary>
    Private Sub proctoenable_rebootatcontrols()
        Call procto_vis_inviscontrols()
        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "SYSTEM REBOOT AT [YYYY/MM/DD] [HH:MM:SS]"
        Call proctoinvisible_rebootatcontrols()

        butcommanddownload.Visible = False
        butcommandclear.Text = "Reboot"
        butcommandclear.Size = New System.Drawing.Size(86, 29)
        butcommandclear.Location = New Drawing.Point(495, 21)
    End Sub

    ''' <summary>
    ''' The body matches proctoinvisible_rebootincontrols line for line, so a change to the warning
    ''' or to the hidden set must be made in both.
    ''' </summary>
    Private Sub proctoinvisible_rebootatcontrols()
        lblcommfiletype.Visible = True
        lblcommfiletype.BorderStyle = BorderStyle.None
        lblcommfiletype.Text = "Rebooting the Controller will cause all operations of" + vbCrLf + "this Controller to stop. This session will be broken" + vbCrLf + "and you will have to log in again after the Controller" + vbCrLf + "has rebooted. If there are unsaved changes, you will" + vbCrLf + "be prompted either to Save and Reboot or Reboot" + vbCrLf + "without Save."
        lblcommfiletype.Font = New Drawing.Font("Times New Roman", 10.0!, FontStyle.Regular)
        cbocommandfiletype.Visible = False
        lblcommtransmode.Visible = False
        cbocommandtransfermode.Visible = False
        lblcommserverdetails.Visible = False
        lblcommipaddr.Visible = False
        txtcommandipaddress.Visible = False
        lblcommmaxretries.Visible = False
        txtcommandmaxretries.Visible = False

        lblcommtimeout.Visible = False

        txtcommandtimeout.Visible = False

        lblcommfilepath.Visible = False

        txtcommandfilepath.Visible = False

        lblcommfilename.Visible = False

        txtcommandfilename.Visible = False

    End Sub

    ''' <summary>
    ''' Same layout as the reboot-at page. Only the title differs.
    ''' </summary>
    Private Sub proctoenable_rebootincontrols()
        Call procto_vis_inviscontrols()

        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "SYSTEM REBOOT IN [HH:MM:SS]"
        Call proctoinvisible_rebootincontrols()
        butcommanddownload.Visible = False
        butcommandclear.Text = "Reboot"
        butcommandclear.Size = New System.Drawing.Size(86, 29)
        butcommandclear.Location = New Drawing.Point(495, 21)
    End Sub

    Private Sub proctoinvisible_rebootincontrols()
        lblcommfiletype.Visible = True
        lblcommfiletype.BorderStyle = BorderStyle.None
        lblcommfiletype.Text = "Rebooting the Controller will cause all operations of" + vbCrLf + "this Controller to stop. This session will be broken" + vbCrLf + "and you will have to log in again after the Controller" + vbCrLf + "has rebooted. If there are unsaved changes, you will" + vbCrLf + "be prompted either to Save and Reboot or Reboot" + vbCrLf + "without Save."
        lblcommfiletype.Font = New Drawing.Font("Times New Roman", 10.0!, FontStyle.Regular)
        cbocommandfiletype.Visible = False
        lblcommtransmode.Visible = False
        cbocommandtransfermode.Visible = False
        lblcommserverdetails.Visible = False
        lblcommipaddr.Visible = False
        txtcommandipaddress.Visible = False
        lblcommmaxretries.Visible = False
        txtcommandmaxretries.Visible = False

        lblcommtimeout.Visible = False

        txtcommandtimeout.Visible = False

        lblcommfilepath.Visible = False

        txtcommandfilepath.Visible = False

        lblcommfilename.Visible = False

        txtcommandfilename.Visible = False

    End Sub

    ''' <summary>
    ''' Here both buttons are shown: clear as Reboot at x 495 and download as Apply at x 588, both
    ''' 86 wide. The schedule details come from the helper.
    ''' </summary>
    Private Sub proctoenable_clearrebootcontrols()
        Call procto_vis_inviscontrols()
        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "Reboot System Cancel"
        Call proctoinvisible_clearrebootcontrols()

        butcommanddownload.Visible = True
        butcommanddownload.Text = "Apply"
        butcommanddownload.Size = New System.Drawing.Size(86, 29)
        butcommanddownload.Location = New Drawing.Point(588, 21)

        butcommandclear.Text = "Reboot"
        butcommandclear.Size = New System.Drawing.Size(86, 29)
        butcommandclear.Location = New Drawing.Point(495, 21)
    End Sub

    ''' <summary>
    ''' Shows a bold heading and status rows built from labels. Current time and reset time go in
    ''' lblcommtransmode, the notify-time heading in lblcommserverdetails, and the two notify-time
    ''' values in lblcommipaddr and lblcommmaxretries. No input control is left visible. The upload
    ''' helper later restores these labels' captions.
    ''' </summary>
    Private Sub proctoinvisible_clearrebootcontrols()
        Dim sdatetime As String
        ' "HH" is the 24-hour hour, so 14:05 and 02:05 print apart. "ddd" and "MMM" follow the
        ' current culture's names. The value is taken once when the view opens and is not refreshed.
        sdatetime = Date.Now.ToString("ddd MMM dd HH:mm yyyy")
        lblcommfiletype.Visible = True
        lblcommfiletype.BorderStyle = BorderStyle.None
        lblcommfiletype.Text = "Scheduled Reset Information" + vbCrLf + "-------------------------------------------------------------"
        lblcommfiletype.Font = New Drawing.Font("Times New Roman", 12.0!, FontStyle.Bold)
        lblcommtransmode.Visible = True
        ' Sixteen blanks separate the first caption from the time, and eight separate the second.
        ' The two values therefore start at different offsets unless the caption widths happen to
        ' balance them.
        lblcommtransmode.Text = "Current Time " + Space(16) + sdatetime + vbCrLf + "System Reset Time" + Space(8) + "No system reset is scheduled"
        cbocommandfiletype.Visible = False

        cbocommandtransfermode.Visible = False

        lblcommserverdetails.Visible = True
        lblcommserverdetails.Text = "Reset System Notify-time"
        lblcommipaddr.Visible = True
        lblcommipaddr.Text = "Current reset system notify-time" + Space(8) + "0 Mins"
        txtcommandipaddress.Visible = False
        lblcommmaxretries.Visible = True
        ' Forty-five blanks push the value toward the right. Both the caption and the 10 Mins
        ' value are fixed text.
        lblcommmaxretries.Text = "Notify-time" + Space(45) + "10 Mins"
        txtcommandmaxretries.Visible = False

        lblcommtimeout.Visible = False

        txtcommandtimeout.Visible = False

        lblcommfilepath.Visible = False

        txtcommandfilepath.Visible = False

        lblcommfilename.Visible = False

        txtcommandfilename.Visible = False

    End Sub


    ' This routine enables the controls for the Set Time command

    Private Sub proctoenable_settimecontrols()
        ' Shows the date, time and time-zone inputs of panelcommsettime. It also restores every
        ' caption that the system-resource and controller-crash pages overwrite on this shared
        ' panel: Current Time, Date, Month, Time, Hour, Minutes, Time Zone and the Set Timezone
        ' button.
        Call procto_vis_inviscontrols()

        panelcommsettime.Visible = True
        panelcommsettime.Location = New Point(3, 3)
        panelcommsettime.AutoScroll = True
        panelcommsettime.Dock = DockStyle.Fill
        lblcommsettime.Text = "Set Time"

        lblcommcurtime.Visible = True
        lblcommcurtime.Text = "Current Time"

        lblcommcurtime1.Visible = True
        Dim sdatetime As String
        ' Same format as the reboot-cancel page: 24-hour clock, captured once.
        sdatetime = Date.Now.ToString("ddd MMM dd HH:mm yyyy")
        ' The resource and crash pages both hide lblcommcurtime1, so it is shown here and placed
        ' at x 176, y 47.
        lblcommcurtime1.Text = sdatetime
        lblcommcurtime1.Left = 176
        lblcommcurtime1.Top = 47

        lblcommdate.Visible = True
        lblcommdate.Text = "Date"

        lblcommmonth.Visible = True
        lblcommmonth.Text = "Month"

        cbocommmonth.Visible = True

        lblcommday.Visible = True

        cbocommday.Visible = True

        lblcommyear.Visible = True

        txtcommyear.Visible = True

        lblcommtime.Visible = True
        lblcommtime.Text = "Time"

        lblcommhour.Visible = True
        lblcommhour.Text = "Hour"

        cbocommhour.Visible = True

        lblcommminutes.Visible = True
        lblcommminutes.Text = "Minutes"

        txtcommminutes.Visible = True

        lblcommseconds.Visible = True

        txtcommseconds.Visible = True

        lblcommtimezone.Visible = True
        lblcommtimezone.Text = "Time Zone"

        lblcommdelta.Visible = True

        lblcommdeltahours.Visible = True

        txtcommdeltahours.Visible = True

        lblcommdeltamins.Visible = True

        txtcommdeltamins.Visible = True

        ' These combos must already hold items, because SelectedIndex 0 on an empty ComboBox
        ' throws ArgumentOutOfRangeException. Their items are not added in this routine.
        cbocommmonth.SelectedIndex = 0
        cbocommhour.SelectedIndex = 0
        cbocommday.SelectedIndex = 0
        ' Both buttons are shown here. The resource page hides both, and the crash page hides only
        ' the date button.
        butcommsetdatetime.Visible = True
        butcommsettimezone.Visible = True
        butcommsettimezone.Text = "Set Timezone"

    End Sub

    ''' <summary>
    ''' Marks Delete as handled so the month combo ignores it. Other keys, such as the arrows, are
    ''' left alone here.
    ''' </summary>
    Private Sub cbocommmonth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbocommmonth.KeyDown
        If e.KeyCode = Keys.Delete Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Both branches set Handled, so every character key, Backspace included, is dropped and no
    ''' text can be typed. The month can only be chosen from the list.
    ''' </summary>
    Private Sub cbocommmonth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbocommmonth.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the month combo: Delete is marked handled.
    ''' </summary>
    Private Sub cbocommhour_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbocommhour.KeyDown
        If e.KeyCode = Keys.Delete Then e.Handled = True
    End Sub
    ''' <summary>
    ''' As with the month combo, every character key is dropped, so the hour comes only from the
    ''' list.
    ''' </summary>
    Private Sub cbocommhour_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbocommhour.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the month combo: Delete is marked handled.
    ''' </summary>
    Private Sub cbocommday_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbocommday.KeyDown
        If e.KeyCode = Keys.Delete Then e.Handled = True
    End Sub
    ''' <summary>
    ''' As with the month combo, every character key is dropped, so the day comes only from the
    ''' list.
    ''' </summary>
    Private Sub cbocommday_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbocommday.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same panelmonitor layout as the login banner, with a fixed one-user table in
    ''' lblmonitortext2. butaddgroup becomes New..., and its size is not set here, so it keeps
    ''' whatever size the last page gave it.
    ''' </summary>
    Private Sub proctoenable_localmgmtusers()

        Call procto_vis_inviscontrols()

        panelmonitor.Visible = True
        panelmonitor.Dock = DockStyle.Fill

        panelmonitor.Location = New Point(3, 3)
        panelmonitor.AutoScroll = True
        lblmonitortext.Visible = True
        lblmonitortext1.Visible = False
        lblmonitortext2.Visible = True
        lblmonitortext3.Visible = False
        lblmonitortext.Text = "Local Management Users"
        lblmonitortext2.Text = ""
        lblmonitortext2.Font = New Drawing.Font("Times New Roman", 10.0!, FontStyle.Regular)
        ' Space(5) and Space(15) pad the columns, and the dashed rule is part of the text.
        lblmonitortext2.Text = "User Name" + Space(5) + "User Access Mode" + vbCrLf + "-------------------------------------------------------------" + vbCrLf + "admin" + Space(15) + "ReadWrite"
        lblmonitortext4.Visible = False
        lblmonitortext5.Visible = False

        butaddgroup.Visible = True
        butaddgroup.Text = "New..."
    End Sub
    ''' <summary>
    ''' One Clear button and a bordered label holding sample log lines. The helper builds the text.
    ''' </summary>
    Private Sub proctoenable_messagelogs()
        Call procto_vis_inviscontrols()

        panelcommands.Visible = True
        panelcommands.Location = New Point(3, 3)
        panelcommands.AutoScroll = True
        panelcommands.Dock = DockStyle.Fill
        lblcommandstext.Text = "Message Logs"
        Call proctoinvisible_messagelogscontrols()

        butcommanddownload.Visible = False
        butcommandclear.Text = "Clear"
        butcommandclear.Size = New System.Drawing.Size(86, 29)
        butcommandclear.Location = New Drawing.Point(495, 21)
    End Sub

    ''' <summary>
    ''' Fills lblcommfiletype with three sample log entries. The first two embed the current time in
    ''' the same format as the other pages, taken once per call, and the third keeps a fixed
    ''' timestamp in its text. The single border set here is removed again by the other helpers,
    ''' each of which sets BorderStyle.None.
    ''' </summary>
    Private Sub proctoinvisible_messagelogscontrols()
        Dim sdatetime As String
        sdatetime = Date.Now.ToString("ddd MMM dd HH:mm yyyy")
        lblcommfiletype.Visible = True
        lblcommfiletype.BorderStyle = BorderStyle.FixedSingle
        lblcommfiletype.Text = "*fp_main_task:" + sdatetime + ": %CNFGR-3-INV_COMP_ID: cnfgr.c:2221 Invalid Component Id :" + vbCrLf + "Unrecognized (75) in cfgConfiguratorInit." + vbCrLf + "*cdpSocketTask: " + sdatetime + ": %LOG-3-Q_IND: rrmCfg.c:1501 RRM LOG: Airewave Director:" + vbCrLf + "Configuration has been sanitized -- save configuration to commit" + vbCrLf + "*fp_main_task: Jan 04 02:42:21.388: %MM-3-MEMBER_ADD_FAILED: mm_dir.c:926 Could not add Mobility Member." + vbCrLf + "Reason: IP already assigned, Member-Count:1,MAC: 00:00:00:00:00:00, IP: 0.0.0.0"
        lblcommfiletype.Font = New Drawing.Font("Times New Roman", 10.0!, FontStyle.Regular)
        cbocommandfiletype.Visible = False
        lblcommtransmode.Visible = False
        cbocommandtransfermode.Visible = False
        lblcommserverdetails.Visible = False
        lblcommipaddr.Visible = False
        txtcommandipaddress.Visible = False
        lblcommmaxretries.Visible = False
        txtcommandmaxretries.Visible = False

        lblcommtimeout.Visible = False

        txtcommandtimeout.Visible = False

        lblcommfilepath.Visible = False

        txtcommandfilepath.Visible = False

        lblcommfilename.Visible = False

        txtcommandfilename.Visible = False

    End Sub

    ''' <summary>
    ''' Uses panelmgmtserialport but writes its title to lblcommandstext, the label the command
    ''' pages use for theirs. Character size, flow control, stop bits and parity are fixed text, and
    ''' only the baud rate is a choice.
    ''' </summary>
    Private Sub proctoenable_serialportconfig()
        Call procto_vis_inviscontrols()

        panelmgmtserialport.Visible = True
        panelmgmtserialport.Location = New Point(3, 3)
        panelmgmtserialport.AutoScroll = True
        panelmgmtserialport.Dock = DockStyle.Fill
        lblcommandstext.Text = "Serial Port Configuration"
        lblcharactersize.Text = "Character Size (bits)" + Space(38) + "8"
        lblflowcontrol.Text = "Flow Control" + Space(50) + "Disabled"
        lblmgmtstopbits.Text = "Stop Bits" + Space(58) + "1"
        lblmgmtparity.Text = "Parity" + Space(65) + "None"

        ' Cleared before refilling so each visit shows the eight rates once. Index 0 selects 1200,
        ' the lowest.
        cbobaudrate.Items.Clear()
        cbobaudrate.Items.Add("1200")
        cbobaudrate.Items.Add("2400")
        cbobaudrate.Items.Add("4800")
        cbobaudrate.Items.Add("9600")
        cbobaudrate.Items.Add("19200")
        cbobaudrate.Items.Add("38400")
        cbobaudrate.Items.Add("57600")
        cbobaudrate.Items.Add("115200")
        cbobaudrate.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Reuses panelcommsettime as a read-only report. The labels that hold captions on the set-time
    ''' page get figures as multi-line text, and every combo, text box and button on the panel is
    ''' hidden. The set-time page restores the captions.
    ''' </summary>
    Private Sub proctoenable_systemresourceinformation()
        Call procto_vis_inviscontrols()

        panelcommsettime.Visible = True
        panelcommsettime.Location = New Point(3, 3)
        panelcommsettime.AutoScroll = True
        panelcommsettime.Dock = DockStyle.Fill
        lblcommsettime.Text = "System Resource Information"

        lblcommcurtime.Visible = True
        lblcommcurtime.Text = "Current CPU Usage" + Space(5) + "0%"

        lblcommcurtime1.Visible = False

        lblcommdate.Visible = True
        lblcommdate.Text = "System Buffers"

        lblcommmonth.Visible = True
        ' The trailing spaces inside the captions plus Space(n) give only approximate column
        ' alignment in the proportional font.
        lblcommmonth.Text = "Max Free Buffers" + Space(5) + "1536" + vbCrLf + "Free Buffers    " + Space(10) + "1524" + vbCrLf + "Buffers In Use  " + Space(8) + "12"

        cbocommmonth.Visible = False

        lblcommday.Visible = False

        cbocommday.Visible = False

        lblcommyear.Visible = False

        txtcommyear.Visible = False

        lblcommtime.Visible = True
        lblcommtime.Text = "Web Server Buffers"

        lblcommhour.Visible = True
        lblcommhour.Text = "Descriptors Allocated" + Space(5) + "17" + vbCrLf + "Descriptors used" + Space(13) + "9" + vbCrLf + "Segments Allocated" + Space(8) + "17" + vbCrLf + "Segments Used                9"

        cbocommhour.Visible = False

        lblcommminutes.Visible = False

        txtcommminutes.Visible = False

        lblcommseconds.Visible = False

        txtcommseconds.Visible = False

        lblcommtimezone.Visible = False

        lblcommdelta.Visible = False

        lblcommdeltahours.Visible = False

        txtcommdeltahours.Visible = False

        lblcommdeltamins.Visible = False

        txtcommdeltamins.Visible = False

        butcommsetdatetime.Visible = False
        butcommsettimezone.Visible = False
    End Sub

    ''' <summary>
    ''' Same panel, showing one line of text in lblcommmonth and the time-zone button renamed Clear
    ''' Logs. Every other caption and input on the panel is hidden, including lblcommcurtime.
    ''' </summary>
    Private Sub proctoenable_controllercrash()
        Call procto_vis_inviscontrols()

        panelcommsettime.Visible = True
        panelcommsettime.Location = New Point(3, 3)
        panelcommsettime.AutoScroll = True
        panelcommsettime.Dock = DockStyle.Fill
        lblcommsettime.Text = "Controller Crash Information"

        lblcommcurtime.Visible = False

        lblcommcurtime1.Visible = False

        lblcommdate.Visible = False

        lblcommmonth.Visible = True
        lblcommmonth.Text = "Number of file present is:  1"

        cbocommmonth.Visible = False

        lblcommday.Visible = False

        cbocommday.Visible = False

        lblcommyear.Visible = False

        txtcommyear.Visible = False

        lblcommtime.Visible = False

        lblcommhour.Visible = False

        cbocommhour.Visible = False

        lblcommminutes.Visible = False

        txtcommminutes.Visible = False

        lblcommseconds.Visible = False

        txtcommseconds.Visible = False

        lblcommtimezone.Visible = False

        lblcommdelta.Visible = False

        lblcommdeltahours.Visible = False

        txtcommdeltahours.Visible = False

        lblcommdeltamins.Visible = False

        txtcommdeltamins.Visible = False

        butcommsetdatetime.Visible = False
        butcommsettimezone.Visible = True
        butcommsettimezone.Text = "Clear Logs"

    End Sub

    ''' <summary>
    ''' Marks Delete as handled so the baud-rate combo ignores it.
    ''' </summary>
    Private Sub cbobaudrate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbobaudrate.KeyDown
        If e.KeyCode = Keys.Delete Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Both branches set Handled, so every character key is dropped and the rate can only be picked
    ''' from the eight listed values.
    ''' </summary>
    Private Sub cbobaudrate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbobaudrate.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

End Class
