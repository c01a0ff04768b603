' Uploads logged records from the logger over the serial port one record per timer tick, then
' reads the logger's setup block and shows memory and battery estimates. Each tick fills one row
' of Data using xx as the shared record index until Maxrecord rows are read. The final tick checks
' a two-byte end marker, sends "a", reads 14 setup bytes between further markers and closes the
' port. Any read failure or bad marker jumps to problem, which closes the port, sets Filesaved to
' 1 and then re-enables the buttons through show_error.
Imports System.IO
Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo problem
        ' With zero records there is nothing to read, so it skips straight to the setup request.
        If Maxrecord = 0 Then
            Beep()
            GoTo nothing_was_stored
        End If
        If Maxrecord > 0 Then
            ' Shows the percentage already read, e.g. xx = 5 of Maxrecord = 20 gives 25.
            Me.ProgressBar1.Value = xx / Maxrecord * 100
        End If
        Me.TextBox1.Text = "Uploading " & xx + 1 & " of " & vbCrLf & Maxrecord & " Records"
        Me.GroupBox8.Refresh()
        Me.TextBox1.Refresh()
        ' The bounds are inclusive, so each record is SENT_LENGTH + 1 bytes.
        For yy = 0 To SENT_LENGTH
            Data(xx, yy) = Chr(Me.SerialPort1.ReadByte)
        Next
        xx += 1
        ' Returning here lets the form repaint between records; the next tick continues at the new
        ' xx.
        If xx < Maxrecord Then
            Exit Sub
        End If

        If Timer1.Enabled = True Then
            Timer1.Enabled = False
        End If

        CharX = ""
        CharY = ""

        CharX = Me.SerialPort1.ReadByte
        CharY = Me.SerialPort1.ReadByte
        ' ReadByte returns a number, which becomes the text "36" when the byte value is 36; both
        ' marker bytes must match.
        If CharX = "36" And CharY = "36" Then
            Filesaved = 0
            Me.Mem_used_box.Text = Maxrecord
        Else
            GoTo problem
        End If

nothing_was_stored:
        On Error GoTo problem

        ' The setup block is only sent after the "a" request and is framed by a pair of 36 bytes
        ' on each side.
        Me.SerialPort1.Write("a")
        CharX = Me.SerialPort1.ReadByte
        CharY = Me.SerialPort1.ReadByte
        If CharX = "36" And CharY = "36" Then
            For xx = 0 To 13
                setup(xx) = Me.SerialPort1.ReadByte
            Next
        Else
            GoTo problem
        End If
        CharX = ""
        CharY = ""
        CharX = Me.SerialPort1.ReadByte
        CharY = Me.SerialPort1.ReadByte
        If CharX = "36" And CharY = "36" Then
            Me.SerialPort1.Close()
        Else
            GoTo problem
        End If
        Me.ProgressBar1.Visible = False
        Me.TextBox1.Visible = False
        Me.TextBox1.Text = ""
        Fill_Checkbox()
        FILE_NAME_BOX.Text = "Raw Data File: Not Saved"
        If Maxrecord = 0 Then
            FILE_NAME_BOX.Text = "No Records to Upload"
        End If
        Me.Cursor = Cursors.Arrow
        ' From here on the port is closed, so a failing calculation is skipped rather than
        ' reported as a transfer problem.
        On Error Resume Next

        logger_type = 0
        batt_type = 0

        ' setup(8) above 14 selects the logger type; sn_8 = 6 selects the battery type.
        If setup(8) > 14 Then
            logger_type = 1
        End If
        If sn_8 = 6 Then
            batt_type = 1
        End If
        Log_hours = setup(5)
        Log_minutes = setup(6)
        Log_event_enabled = setup(7)
        Log_event_hours = setup(9)
        Log_event_minutes = setup(10)
        clean_every = setup(11)
        ' A zero cleaning interval is treated as 10000 logging periods.
        If clean_every = 0 Then clean_every = 10000


        mem_minutes = Log_minutes + (Log_hours * 60)    '    Logging minutes + (Log Hours x 60)
        ' Example: logging every 1 h 0 min gives mem_minutes = 60 and 24 sets per day.
        mem_sets = (24 * 60) / mem_minutes              '    sets per day
        event_minutes = Log_event_minutes + (Log_event_hours * 60)

        event_sets = (24 * 60) / event_minutes
        'add extra sets if event and logging times are different
        If Log_event_enabled = 1 And mem_minutes <> event_minutes Then
            ' Example: an enabled 30-minute event interval adds 48 sets, giving 72 per day.
            mem_sets = mem_sets + event_sets
        End If
        ' Free days assume a capacity of 15000 sets, e.g. with mem_counter = 0 and 72 sets per
        ' day, Int(15000 / 72) = 208.
        mem_days = Int((15000 - mem_counter) / mem_sets)
        Mem_free_box.Text = mem_days & " Days"

        If logger_type = 1 And batt_type = 0 Then  ' 9 V release battery
            ' The two battery bytes form one 16-bit count, e.g. msb 3 and lsb 132 give 900 /
            ' 102.3, shown as "8.80 V".
            Batt_condition_box.Text = Format(((batt_msb * 256 + batt_lsb) / 102.3), "0.00") & " V"
            batt_voltage = ((batt_msb * 256) + (batt_lsb)) / 102.3
            If batt_voltage > 9 Then
                batt_voltage = 9
            End If

            log_mins = setup(5) * 60 + setup(6)
            event_mins = setup(9) * 60 + setup(10)
            'if logging event enable button (7) and event minutes < Logging minutes set logging minutes = event minutes
            If setup(7) = 1 And log_mins > event_mins Then
                log_mins = event_mins
            End If
            log_secs = log_mins * 60
            clean_every_sec = clean_every * log_secs

            batt_cap = 8000      ' 8000 amp Hours Capacity
            'avg_current draw = .04 A for active flow cell plus (32 log events for 50 s each) + (15 clean events for 400s each) + Idle current to the end of the day
            avg_current = (((32 / log_secs) * 50) + ((15 / clean_every_sec) * 400) + ((1 - (32 / log_secs) - (15 / clean_every_sec)) * 0.04))
            batt_cap_left = batt_cap / avg_current / 24
            Est_life_box.Text = Int(batt_cap_left) & " Days"
        End If

        ' This branch depends only on logger_type, so it runs for both battery types.
        If logger_type = 0 Then        ' 3 V release battery
            Batt_condition_box.Text = Format(((batt_msb * 256 + batt_lsb) / 327.36), "0.00") & " V"
            batt_voltage = ((batt_msb * 256) + (batt_lsb)) / 327.36
            If batt_voltage > 3 Then
                batt_voltage = 3
            End If
            log_mins = setup(5) * 60 + setup(6)
            event_mins = setup(9) * 60 + setup(10)
            'if logging event enable button (7) and event minutes < Logging minutes set logging minutes = event minutes
            If setup(7) = 1 And log_mins > event_mins Then
                log_mins = event_mins
            End If

            log_secs = log_mins * 60
            clean_every_sec = clean_every * log_secs

            batt_cap = 4000      ' 4000 amp Hours Capacity
            current_draw = 135   'clean current draw
            ' The cleaning term is multiplied by zero, so only the 20 active events and the idle
            ' draw count.
            avg_current = (((20 / log_secs) * current_draw) + ((20 / clean_every_sec) * 0) + ((1 - (20 / log_secs) - (20 / clean_every_sec)) * 0.04))
            batt_cap_left = batt_cap / avg_current / 24
            Est_life_box.Text = Int(batt_cap_left) & " Days"
        End If

        ' Same model as the 9 V case, but with 40 s per logging event and a 7.2 V cap.
        If logger_type = 1 And batt_type = 1 Then ' StackPack
            Batt_condition_box.Text = Format(((batt_msb * 256 + batt_lsb) / 102.3), "0.00") & " V"
            batt_voltage = ((batt_msb * 256) + (batt_lsb)) / 102.3
            If batt_voltage > 7.2 Then
                batt_voltage = 7.2
            End If
            log_mins = setup(5) * 60 + setup(6)
            event_mins = setup(9) * 60 + setup(10)
            'if logging event enable button (7) and event minutes < Logging minutes set logging minutes = event minutes
            If setup(7) = 1 And log_mins > event_mins Then
                log_mins = event_mins
            End If
            log_secs = log_mins * 60
            clean_every_sec = clean_every * log_secs

            batt_cap = 8000      '8000 amp Hours Capacity
            'avg_current draw = .04 A for active flow cell plus (32 log events for 40 s each) + (15 clean events for 400s each) + Idle current to the end of the day
            avg_current = (((32 / log_secs) * 40) + ((15 / clean_every_sec) * 400) + ((1 - (32 / log_secs) - (15 / clean_every_sec)) * 0.04))
            batt_cap_left = batt_cap / avg_current / 24
            Est_life_box.Text = Int(batt_cap_left) & " Days"
        End If

        UPLOAD.Text = "Upload Data From Logger"
        If SAVE_EXCEL.Enabled = False Then SAVE_EXCEL.Enabled = True
        If OPEN_FILE.Enabled = False Then OPEN_FILE.Enabled = True
        If SAVE_AS_TEXT.Enabled = False Then SAVE_AS_TEXT.Enabled = True
        If SAVE_RAW_DATA.Enabled = False Then SAVE_RAW_DATA.Enabled = True
        If LOGGER_SETUP.Enabled = False Then LOGGER_SETUP.Enabled = True
        If CLEAR_MEMORY_button.Enabled = False Then CLEAR_MEMORY_button.Enabled = True
        ' Also stops the timer on the zero-record path, which never passed the earlier disable.
        Timer1.Enabled = False
        Exit Sub

' Reached only from problem, after the port and progress controls have been reset.
show_error:
        Filesaved = 1
        Me.Cursor = Cursors.Arrow
        Beep()
        Error_box.ShowDialog()
        Me.SerialPort1.Close()
        UPLOAD.Text = "Upload Data From Logger"
        If SAVE_EXCEL.Enabled = False Then SAVE_EXCEL.Enabled = True
        If OPEN_FILE.Enabled = False Then OPEN_FILE.Enabled = True
        If SAVE_AS_TEXT.Enabled = False Then SAVE_AS_TEXT.Enabled = True
        If SAVE_RAW_DATA.Enabled = False Then SAVE_RAW_DATA.Enabled = True
        If LOGGER_SETUP.Enabled = False Then LOGGER_SETUP.Enabled = True
        If CLEAR_MEMORY_button.Enabled = False Then CLEAR_MEMORY_button.Enabled = True
        Exit Sub

problem:
        ' Resume Next keeps a failure during cleanup from jumping back into this handler.
        On Error Resume Next
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
        End If
        Filesaved = 1
        Me.Cursor = Cursors.Arrow
        Error_box.Label1.Text = "There was a problem with" & vbCrLf & "the data transfer" & vbCrLf & "Please try again"
        Me.ProgressBar1.Visible = False
        Me.TextBox1.Text = ""
        Me.TextBox1.Visible = False
        Me.SerialPort1.Close()
        GoTo show_error

    End Sub

End Class
