' Handles form start-up and closing plus two serial-port actions against a logger: uploading its
' records and clearing its memory. Load sizes the shared arrays and marks the data as saved.
' Closing, upload and clear-memory each call DATA_NOT_SAVED first when Filesaved is 0. Upload and
' clear both try every serial port name, send a one-letter command and accept the first port that
' replies with two bytes of value 36 within 200 ms. Upload then reads a header, disables other
' actions, enables Timer1 and returns with the port still open; a second click on the same button
' aborts.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Filesaved = 0 Then
            Call DATA_NOT_SAVED()
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting as saved means no prompt appears before the first upload.
        Filesaved = 1

        On Error Resume Next
        ' Sized once, to the bounds the code indexes: up to 15001 records of 321 characters.
        ReDim Data(15000, 322), setup(13), digit(6), PROBE_VER(15000), CLEAN_FLAGS(15000)
        ReDim temp(15000), turb(15000), baro(15000), depth(15000), ph(15000), dox(15000), dox_pc(15000)
        ReDim sal(15000), ssg(15000), orp(15000), mv(15000), ec(15000), res(15000), tds(15000)
        ReDim AUX1(15000), AUX2(15000), AUX3(15000), AUX4(15000), AUX5(15000), AUX6(15000), AUX7(15000)
        ReDim AUX1_TYP(15000), AUX2_TYP(15000), AUX3_TYP(15000), AUX4_TYP(15000), AUX5_TYP(15000), AUX6_TYP(15000)
        ReDim AUX1_UNITS(15000), AUX2_UNITS(15000), AUX3_UNITS(15000), AUX4_UNITS(15000), AUX5_UNITS(15000), AUX6_UNITS(15000)

    End Sub
    Private Sub UPLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPLOAD.Click
        Dim PORTStr As String

        ' While a transfer runs the button doubles as Abort, and its caption is the only state
        ' flag: it is set at the end of a successful header read and restored at ABORTIT.
        If UPLOAD.Text = "Abort Upload" Then GoTo ABORTIT

        If Filesaved = 0 Then
            Call DATA_NOT_SAVED()
        End If

        Upload_Box.ShowDialog()
        ' Cancel ends here without touching the port. OK goes on to the port scan.
        If Upload_Box.DialogResult = DialogResult.Cancel Then Exit Sub
        If Upload_Box.DialogResult = DialogResult.OK Then Upload_Box.Hide()
        ' Repaints after the dialog closes, because the port scan that follows blocks the UI
        ' thread.
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor
        Call Clear_all_boxes()
        batt_msb = 0
        batt_lsb = 0
        On Error Resume Next

        CharX = ""
        CharY = ""
        ' clear data array
        For xx = 0 To 15000
            ' Empties all 323 columns (0 to 322) of each of the 15001 rows so no text is left over
            ' from an earlier upload.
            For yy = 0 To 322
                Data(xx, yy) = ""

            Next
        Next

        ' Preloaded so that SHOW_ERROR shows the not-found text if no port answers; the abort and
        ' transfer-error paths overwrite it before jumping there.
        Error_box.Label1.Text = "Could not find AquaLogger " & vbCrLf & "Ensure AquaLogger Is connected" & vbCrLf & "and the LED is on"
        SENT_LENGTH = 320

        For Each PORTStr In My.Computer.Ports.SerialPortNames


            SerialPort1.PortName = PORTStr


            ' A port is probed only while SerialPort1 is closed.
            If SerialPort1.IsOpen = False Then

                SerialPort1.Open()

                SerialPort1.Write("l")

                SerialPort1.ReadTimeout = 200


                CharX = SerialPort1.ReadByte
                CharY = SerialPort1.ReadByte
                ' ReadByte returns a number, so "36" is compared as the byte value of "$". Any
                ' other reply, or a timeout skipped by Resume Next, closes the port and moves on
                ' to the next name.
                If CharX = "36" And CharY = "36" Then GoTo START_DOWNLOAD
                SerialPort1.Close()

            End If
        Next PORTStr


SHOW_ERROR:

        ' Marks the data as saved so that a failed upload does not trigger the unsaved-data
        ' prompt.
        Filesaved = 1
        Me.Cursor = Cursors.Arrow
        Beep()
        Error_box.ShowDialog()
        SerialPort1.Close()
        Exit Sub

ABORTIT_ERROR:
        ' Cleanup steps that fail here are skipped rather than re-entering this handler.
        On Error Resume Next
        Filesaved = 1
        Me.Cursor = Cursors.Arrow
        Error_box.Label1.Text = "There was a problem with" & vbCrLf & "the data transfer" & vbCrLf & "Please try again"
        ProgressBar1.Visible = False
        TextBox1.Text = ""
        TextBox1.Visible = False
        SerialPort1.Close()
        GoTo SHOW_ERROR

START_DOWNLOAD:
        ' From here a failed or timed-out read jumps to ABORTIT_ERROR instead of being skipped, so
        ' a partial header is never used.
        On Error GoTo ABORTIT_ERROR

        ' Five ASCII digits of the record count arrive most significant first.
        Max_d5 = Chr(SerialPort1.ReadByte)
        Max_d4 = Chr(SerialPort1.ReadByte)
        Max_d3 = Chr(SerialPort1.ReadByte)
        Max_d2 = Chr(SerialPort1.ReadByte)
        Max_d1 = Chr(SerialPort1.ReadByte)
        ' The two battery bytes are kept raw.
        batt_msb = SerialPort1.ReadByte
        batt_lsb = SerialPort1.ReadByte
        ' Serial-number bytes arrive as plain values 0 to 9; adding 48 gives the ASCII digit, so
        ' byte 7 becomes Chr(55), "7".
        sn_1 = Chr(SerialPort1.ReadByte + 48)

        sn_2 = Chr(SerialPort1.ReadByte + 48)
        sn_3 = Chr(SerialPort1.ReadByte + 48)
        sn_4 = Chr(SerialPort1.ReadByte + 48)
        sn_5 = Chr(SerialPort1.ReadByte + 48)
        sn_6 = Chr(SerialPort1.ReadByte + 48)
        sn_7 = Chr(SerialPort1.ReadByte + 48)
        sn_8 = Chr(SerialPort1.ReadByte + 48)
        sn_9 = Chr(SerialPort1.ReadByte + 48)

        TextBox3.Text = " " & sn_1 & sn_2 & sn_3 & sn_4 & sn_5 & sn_6 & sn_7 & sn_8 & sn_9
        ' Later reads wait up to 5000 ms instead of the 200 ms used for the probe.
        SerialPort1.ReadTimeout = 5000


        ' For digits "0","1","2","5","0" this gives 0 + 1000 + 200 + 50 + 0 = 1250.
        Maxrecord = CSng(Max_d5) * 10000 + CSng(Max_d4) * 1000 + CSng(Max_d3) * 100 + CSng(Max_d2) * 10 + CSng(Max_d1)

        mem_counter = Maxrecord
        Mem_used_box.Text = Maxrecord


        CheckedListBox1.Items.Clear()

        FILE_NAME_BOX.Text = ""
        FILE_NAME_BOX.Refresh()


        ProgressBar1.Visible = True
        TextBox1.Visible = True
        ProgressBar1.Value = 0
        UPLOAD.Text = "Abort Upload"

        ' Disables the six actions that could reach the logger or the data during the transfer;
        ' ABORTIT re-enables the same six.
        If SAVE_EXCEL.Enabled = True Then SAVE_EXCEL.Enabled = False

        If OPEN_FILE.Enabled = True Then OPEN_FILE.Enabled = False
        If SAVE_AS_TEXT.Enabled = True Then SAVE_AS_TEXT.Enabled = False
        If SAVE_RAW_DATA.Enabled = True Then SAVE_RAW_DATA.Enabled = False

        If LOGGER_SETUP.Enabled = True Then LOGGER_SETUP.Enabled = False
        If CLEAR_MEMORY_button.Enabled = True Then CLEAR_MEMORY_button.Enabled = False

        Timer1.Enabled = True

        ' Resets the shared row index to 0, then returns with the port open and Timer1 running.
        xx = 0

        Exit Sub

' Reached only from the Abort click at the top of this method.
ABORTIT:
        UPLOAD.Text = "Upload Data From Logger"
        If SAVE_EXCEL.Enabled = False Then SAVE_EXCEL.Enabled = True

        If OPEN_FILE.Enabled = False Then OPEN_FILE.Enabled = True
        If SAVE_AS_TEXT.Enabled = False Then SAVE_AS_TEXT.Enabled = True
        If SAVE_RAW_DATA.Enabled = False Then SAVE_RAW_DATA.Enabled = True

        If LOGGER_SETUP.Enabled = False Then LOGGER_SETUP.Enabled = True
        If CLEAR_MEMORY_button.Enabled = False Then CLEAR_MEMORY_button.Enabled = True

        If Timer1.Enabled = True Then Timer1.Enabled = False
        Error_box.Label1.Text = "Upload Aborted" & vbCrLf & "Disconnect the Logger then" & vbCrLf & "re-connect before trying again"
        ProgressBar1.Visible = False
        TextBox1.Text = ""
        TextBox1.Visible = False
        SerialPort1.Close()
        ' The abort message set above replaces the not-found text shown at SHOW_ERROR.
        GoTo SHOW_ERROR


    End Sub

    Private Sub CLEAR_MEMORY_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLEAR_MEMORY_button.Click
        Dim PORTStr As String

        ' The unsaved-data prompt comes first, as before an upload.
        If Filesaved = 0 Then
            Call DATA_NOT_SAVED()
        End If

        Clear_memory.ShowDialog()
        ' Cancel ends here without touching the port.
        If Clear_memory.DialogResult <> DialogResult.OK Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' A port that fails to open or answer simply fails the check below.
        On Error Resume Next

        CharX = ""
        CharY = ""
        Error_box.Label1.Text = "Could not find AquaLogger " & vbCrLf & "Ensure AquaLogger Is connected" & vbCrLf & "and the LED is on"

        For Each PORTStr In My.Computer.Ports.SerialPortNames
            SerialPort1.PortName = PORTStr
            If SerialPort1.IsOpen = False Then
                SerialPort1.Open()
                ' "c" tells the logger to clear its records; it answers "$$".
                SerialPort1.Write("c")
                SerialPort1.ReadTimeout = 200
                CharX = SerialPort1.ReadByte
                CharY = SerialPort1.ReadByte
                ' Jumps on the same two-byte "$" reply that upload checks for.
                If CharX = "36" And CharY = "36" Then GoTo MEMORY_CLEARED
                SerialPort1.Close()
            End If
        Next PORTStr

        Me.Cursor = Cursors.Arrow
        Beep()
        Error_box.ShowDialog()
        SerialPort1.Close()
        Exit Sub

MEMORY_CLEARED:
        SerialPort1.Close()
        Me.Cursor = Cursors.Arrow
        ' Resets the memory counter and display to 0 to match the emptied logger.
        mem_counter = 0
        Mem_used_box.Text = 0
        mem_clr.ShowDialog()

    End Sub

End Class
