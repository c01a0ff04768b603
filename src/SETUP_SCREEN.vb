' Reads a data logger's settings over a serial port when the form loads, and writes new settings
' to it when Update is pressed. Both paths try each serial port name in turn and send a one-letter
' command: "a" reads and "b" writes. A port counts as the logger only if it answers with two bytes
' of 36. Update then sends 14 one-character values, and both paths read 14 setting bytes into
' data, closed by another 36, 36 pair; these fill the Actual_ labels, and Load also copies them
' into the editable controls. The CheckedChanged and ValueChanged handlers keep the interval
' controls consistent and store the sensor and EC codes that Update sends.
Option Explicit On


Public Class SETUP_SCREEN

    ''' <summary>
    ''' Set to 1 when the logger reports a sensor byte above 14, otherwise 0, in both read paths.
    ''' </summary>
    Dim logger_type As Single


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Hands OK back to whatever called ShowDialog on this form, then closes it.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Dim d As DateTime
    Dim t As DateTime
    ''' <summary>
    ''' The new_ fields hold settings taken from the controls; of them, only new_log_hours,
    ''' new_log_minutes and new_sensor reach the serial write in Update.
    ''' </summary>
    Dim new_log_hours As Single
    Dim new_log_minutes As Single
    Dim new_event_enabled As Single
    ''' <summary>
    ''' Written by the sensor radio-button handlers and copied into logger_sensor when Update runs,
    ''' so it carries the code of the last button whose state changed.
    ''' </summary>
    Dim new_sensor As Single
    Dim new_event_hours As Single
    Dim new_event_minutes As Single
    Dim new_event_change As Single
    Dim new_ec_correction As Single
    Dim log_interval As String
    Dim logger_hours As Single
    Dim logger_minutes As Single
    Dim logger_day As Single
    Dim logger_month As Single
    Dim logger_year As Single
    Dim logger_event_enabled As Single
    Dim logger_sensor As Single
    Dim logger_event_hours As Single
    Dim logger_event_minutes As Single
    Dim logger_change As Single
    Dim CharX As String
    Dim CharY As String
    Dim text_out As String
    Dim xx As Single
    ''' <summary>
    ''' Receives the 14 setting bytes read back from the logger in indices 0 to 13. The order is
    ''' hour, minute, day, month, year minus 2000, log hours, log minutes, event flag, sensor, event
    ''' hours, event minutes, clean count, change amount and EC code.
    ''' </summary>
    Dim data(14) As Single
    Dim clean_every As Single
    Dim change_lsb As Single
    Dim mem_minutes As Single
    Dim event_minutes As Single
    Dim mem_days As Single
    Dim mem_sets As Single
    Dim event_sets As Single
    ''' <summary>
    ''' Keeps its last value when data(3) is outside 1 to 12, so the date box can show an earlier
    ''' month name or none at all.
    ''' </summary>
    Dim month As String
    ''' <summary>
    ''' Holds 1, 2 or 4, set by the EC radio handlers. These are the same codes the read-back maps
    ''' to None, 20C and 25C.
    ''' </summary>
    Dim logger_ec_correction As Single


    Private Sub Update_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_button.Click
        ' Both pickers are read in full, but only the time part of t and the date part of d are
        ' used below.
        t = Logger_time.Value 'Get Value from Setup Screen
        d = Logger_date.Value 'Get Value from Setup Screen
        logger_hours = t.Hour 'hours for logger
        logger_minutes = t.Minute 'Minutes for logger
        logger_day = d.Day 'Read Day
        logger_month = d.Month 'Read Month
        ' The logger takes the year as two digits, for example 2024 becomes 24; the read-back adds
        ' "20" in front again when it displays the year.
        logger_year = d.Year - 2000
        new_log_hours = Log_hours.Value 'hours between logging
        new_log_minutes = Log_minutes.Value 'minutes between logging 
        ' The event flag goes out as 1 or 0, the same values that data(7) is tested against when
        ' it comes back.
        If Log_event_enabled.Checked = True Then logger_event_enabled = 1
        If Log_event_enabled.Checked = False Then logger_event_enabled = 0
        logger_sensor = new_sensor 'get sensor
        logger_event_hours = Log_event_hours.Value 'hours between event logging
        logger_event_minutes = Log_event_minutes.Value 'minutes between event logging
        logger_change = Log_event_amount.Value 'log data if change of amount
        ' This is 0 whenever CLEAN_PROBE_ENABLED is unticked, because its handlers force
        ' CLEAN_PROBE to 0.
        clean_every = CLEAN_PROBE.Value 'logs between probe cleaning
        change_lsb = Log_event_amount.Value
        CharX = "" : CharY = "" 'Incoming char variables
        ' Resets the shared error text, because an earlier transfer_problem pass may have replaced
        ' it with the transfer message.
        Error_box.Label1.Text = "Could not find AquaLogger " & vbCrLf & "Ensure AquaLogger is connected" & vbCrLf & "and the LED is on"
        ' Errors from a busy or silent port are skipped, so the loop moves on to the next port
        ' name. If the loop ends without a match, execution falls through to show_error.
        On Error Resume Next
        Cursor = Cursors.WaitCursor
        'Search for the com port being used in the com port
        For Each sp As String In My.Computer.Ports.SerialPortNames
            SerialPort1.PortName = sp
            If SerialPort1.IsOpen = False Then
                SerialPort1.Open() 'Open com port if not already open
                SerialPort1.Write("b") 'Request data from logger
                SerialPort1.ReadTimeout = 200
                ' ReadByte returns an Integer, which becomes its decimal text in the String, hence
                ' the comparison with "36". When a read times out, Resume Next leaves the variable
                ' unchanged, so a silent port fails the test.
                CharX = SerialPort1.ReadByte 'First byte should be the ascii value 36 if logger is connected ( the '$' symbol )
                CharY = SerialPort1.ReadByte
                ' Both bytes must be 36. One match alone closes the port and the search moves on.
                If CharX = "36" And CharY = "36" Then GoTo logger_found 'if the special charaters are read then the communication is ok, connection found
                SerialPort1.Close()
            End If

        Next

        'Send dialog box if no instruments are connected
show_error:
        ' Reached when the loop ends without a match, and also through GoTo from transfer_problem.
        ' It restores the cursor, shows Error_box modally with whatever text Label1 holds, and
        ' leaves the port closed.
        Cursor = Cursors.Arrow
        Beep()
        Call Error_box.ShowDialog()
        SerialPort1.Close()
        Exit Sub

' Any error after the handshake lands here. It replaces the not-found text with the transfer
' message, which show_error then shows.
transfer_problem:
        On Error Resume Next
        Cursor = Cursors.Arrow
        Error_box.Label1.Text = "There was a problem with" & vbCrLf & "the data transfer" & vbCrLf & "Please try again"
        SerialPort1.Close()
        GoTo show_error

logger_found:
        'Begin the data transmission
        CharX = "" : CharY = ""
        ' From here on, any error, including a read that passes the 200 ms timeout set in the
        ' search, jumps to transfer_problem.
        On Error GoTo transfer_problem
        ' Each value goes out as one character whose code is the value, and the position of each
        ' write defines the record. The read-back uses the same order, so reordering these lines
        ' would make the logger store the fields under the wrong meanings.
        SerialPort1.Write(Chr(logger_hours))
        SerialPort1.Write(Chr(logger_minutes))
        SerialPort1.Write(Chr(logger_day))
        SerialPort1.Write(Chr(logger_month))
        SerialPort1.Write(Chr(logger_year))
        SerialPort1.Write(Chr(new_log_hours))
        SerialPort1.Write(Chr(new_log_minutes))
        SerialPort1.Write(Chr(logger_event_enabled))
        SerialPort1.Write(Chr(logger_sensor))
        SerialPort1.Write(Chr(logger_event_hours))
        SerialPort1.Write(Chr(logger_event_minutes))
        SerialPort1.Write(Chr(clean_every))
        SerialPort1.Write(Chr(change_lsb))
        SerialPort1.Write(Chr(logger_ec_correction))

        'transmission complete

        'Transmission of data complete, now to read data back from logger
        CharX = SerialPort1.ReadByte 'First byte should be the ascii value 36 if logger is connected ( the '$' symbol )
        CharY = SerialPort1.ReadByte  'Second byte should be the value 36 
        If CharX <> "36" Or CharY <> "36" Then GoTo transfer_problem

        ' Reads the settings in the order they were sent, so data(n) corresponds to the nth Write
        ' above; for example data(11) is the clean count and data(12) the change amount.
        For xx = 0 To 13
            data(xx) = SerialPort1.ReadByte 'Read data from logger
        Next xx

        CharX = "" : CharY = ""
        CharX = SerialPort1.ReadByte 'First byte should be the ascii value 36 if logger is connected ( the '$' symbol )
        CharY = SerialPort1.ReadByte  'Second byte should be the value 36 
        If CharX <> "36" Or CharY <> "36" Then GoTo transfer_problem         'End of data reached, now display data

        SerialPort1.Close()
        Cursor = Cursors.Arrow

        'Process data from the logger
        'Fill the existing settings fields
        On Error Resume Next
        ' Pads to two digits, for example hour 9 and minute 5 show as "09:05".
        Logger_Time_Box.Text = "" : Logger_Time_Box.Text = Format(data(0), "00") & ":" & Format(data(1), "00")
        If data(3) = 1 Then month = "Jan"
        If data(3) = 2 Then month = "Feb"
        If data(3) = 3 Then month = "Mar"
        If data(3) = 4 Then month = "Apr"
        If data(3) = 5 Then month = "May"
        If data(3) = 6 Then month = "Jun"
        If data(3) = 7 Then month = "Jul"
        If data(3) = 8 Then month = "Aug"
        If data(3) = 9 Then month = "Sep"
        If data(3) = 10 Then month = "Oct"
        If data(3) = 11 Then month = "Nov"
        If data(3) = 12 Then month = "Dec"
        ' For example data(2)=7, data(3)=3 and data(4)=24 give "07/Mar/2024".
        Logger_Date_Box.Text = "" : Logger_Date_Box.Text = Format(data(2), "00") & "/" & month & "/20" & Format(data(4), "00")
        Actual_hours.Text = "" : Actual_hours.Text = data(5)
        Actual_minutes.Text = "" : Actual_minutes.Text = data(6)
        ' Any value other than 0 or 1 leaves the label blank.
        Actual_enabled.Text = "" : If data(7) = 1 Then Actual_enabled.Text = " Enabled"
        If data(7) = 0 Then Actual_enabled.Text = " Disabled"
        logger_type = 0
        CLEAN_PROBE_ENABLED.Enabled = False
        ' A sensor byte above 14 carries an extra 15 that marks the logger type able to clean its
        ' probe. For example, 19 becomes sensor 4 (pH) with logger_type 1, and the clean-probe
        ' checkbox becomes usable.
        If data(8) > 14 Then data(8) = data(8) - 15 : logger_type = 1 : CLEAN_PROBE_ENABLED.Enabled = True
        Actual_sensor.Text = "" 'Get sensor type
        ' The codes 0 to 13 match the ones the radio-button handlers store. Ticking a button here
        ' also fires its handler, so new_sensor follows the logger's sensor; a value of 14 matches
        ' nothing and leaves the label blank.
        If data(8) = 0 Then Actual_sensor.Text = " Temp" : logger_sensor = 0 : TEMP_BUTTON.Checked = True
        If data(8) = 1 Then Actual_sensor.Text = " Baro" : logger_sensor = 1 : BARO_BUTTON.Checked = True
        If data(8) = 2 Then Actual_sensor.Text = " Depth" : logger_sensor = 2 : DEPTH_BUTTON.Checked = True
        If data(8) = 3 Then Actual_sensor.Text = " Turb" : logger_sensor = 3 : TURB_BUTTON.Checked = True
        If data(8) = 4 Then Actual_sensor.Text = " pH" : logger_sensor = 4 : PH_BUTTON.Checked = True
        If data(8) = 5 Then Actual_sensor.Text = " ORP" : logger_sensor = 5 : ORP_BUTTON.Checked = True
        If data(8) = 6 Then Actual_sensor.Text = " DO" : logger_sensor = 6 : DO_BUTTON.Checked = True
        If data(8) = 7 Then Actual_sensor.Text = " EC" : logger_sensor = 7 : EC_BUTTON.Checked = True
        If data(8) = 8 Then Actual_sensor.Text = " AUX1" : logger_sensor = 8 : AUX1_BUTTON.Checked = True
        If data(8) = 9 Then Actual_sensor.Text = " AUX2" : logger_sensor = 9 : AUX2_BUTTON.Checked = True
        If data(8) = 10 Then Actual_sensor.Text = " AUX3" : logger_sensor = 10 : AUX3_BUTTON.Checked = True
        If data(8) = 11 Then Actual_sensor.Text = " AUX4" : logger_sensor = 11 : AUX4_BUTTON.Checked = True
        If data(8) = 12 Then Actual_sensor.Text = " AUX5" : logger_sensor = 12 : AUX5_BUTTON.Checked = True
        If data(8) = 13 Then Actual_sensor.Text = " AUX6" : logger_sensor = 13 : AUX6_BUTTON.Checked = True
        Actual_event_hours.Text = "" : Actual_event_minutes.Text = ""
        Actual_event_hours.Text = data(9)
        Actual_event_minutes.Text = data(10)
        Actual_amount.Text = "" : Actual_clean.Text = "" : Actual_clean.Text = data(11)
        ' The clean-count label and its caption are greyed out when the logger reports 0 logs
        ' between cleanings.
        If data(11) > 0 Then Actual_clean.Enabled = True : Label5.Enabled = True
        If data(11) = 0 Then Actual_clean.Enabled = False : Label5.Enabled = False
        Actual_amount.Text = data(12)
        Actual_event_hours.Refresh() : Actual_event_minutes.Refresh() : Actual_amount.Refresh() : Actual_clean.Refresh()
        ' Codes 1, 2 and 4 map to the three EC correction choices; any other value leaves the
        ' label empty.
        EC_correction.Text = "" : If data(13) = 1 Then EC_correction.Text = " None"
        If data(13) = 2 Then EC_correction.Text = " 20C"
        If data(13) = 4 Then EC_correction.Text = " 25C"

    End Sub

    ''' <summary>
    ''' Runs the same port search as Update with the read-only command "a", then fills both the
    ''' Actual_ labels and the editable controls. Update therefore resends the logger's current
    ''' values unless the user changes them.
    ''' </summary>
    Private Sub SETUP_SCREEN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load the screen first time
        Log_event_enabled.Checked = False
        ' The event controls start disabled and are switched on only through
        ' Log_event_enabled_CheckedChanged.
        Sensor_List.Enabled = False
        Log_event_hours.Enabled = False
        Log_event_minutes.Enabled = False
        Log_event_amount.Enabled = False
        CharX = "" : CharY = ""
        Error_box.Label1.Text = "Could not find AquaLogger " & vbCrLf & "Ensure AquaLogger is connected" & vbCrLf & "and the LED is on"
        Cursor = Cursors.WaitCursor
        On Error Resume Next
        'Search for the com port being used in the com port
        For Each sp As String In My.Computer.Ports.SerialPortNames
            SerialPort1.PortName = sp
            If SerialPort1.IsOpen = False Then
                SerialPort1.Open() 'Open com port if not already open
                ' "a" asks only for the stored settings, so after the 36, 36 handshake the 14 data
                ' bytes follow directly, with no values sent first.
                SerialPort1.Write("a") 'Request data from logger
                SerialPort1.ReadTimeout = 200
                CharX = SerialPort1.ReadByte 'First byte should be the ascii value 36 if logger is connected ( the '$' symbol )
                CharY = SerialPort1.ReadByte
                If CharX = "36" And CharY = "36" Then GoTo logger_found 'if the special charaters are read then the communication is ok, connection found
                SerialPort1.Close()
            End If

        Next

        'Send dialog box if no instruments are connected
show_error:
        Cursor = Cursors.Arrow
        Beep()
        Call Error_box.ShowDialog()
        SerialPort1.Close()
        Exit Sub

' Here it is reached only from the closing-marker test below; it swaps in the transfer message and
' then shows the error through show_error.
transfer_problem:
        On Error Resume Next
        Cursor = Cursors.Arrow
        Error_box.Label1.Text = "There was a problem with" & vbCrLf & "the data transfer" & vbCrLf & "Please try again"
        SerialPort1.Close()
        GoTo show_error

logger_found:

        ' Resume Next from the search is still in force here. A timed-out byte is skipped and its
        ' data entry keeps its earlier value; only the trailer test below sends control to
        ' transfer_problem.
        For xx = 0 To 13
            data(xx) = SerialPort1.ReadByte 'Read data from logger
        Next xx

        CharX = ""
        CharY = ""
        CharX = SerialPort1.ReadByte 'First byte should be the ascii value 36 if logger is connected ( the '$' symbol )
        CharY = SerialPort1.ReadByte  'Second byte should be the value 36 
        If CharX <> "36" Or CharY <> "36" Then GoTo transfer_problem         'End of data reached, now display data

        SerialPort1.Close()
        Cursor = Cursors.Arrow

        'Process data from the logger
        'Fill the existing and new settings fields
        On Error Resume Next
        Logger_Time_Box.Text = "" : Logger_Time_Box.Text = Format(data(0), "00") & ":" & Format(data(1), "00")
        If data(3) = 1 Then month = "Jan"
        If data(3) = 2 Then month = "Feb"
        If data(3) = 3 Then month = "Mar"
        If data(3) = 4 Then month = "Apr"
        If data(3) = 5 Then month = "May"
        If data(3) = 6 Then month = "Jun"
        If data(3) = 7 Then month = "Jul"
        If data(3) = 8 Then month = "Aug"
        If data(3) = 9 Then month = "Sep"
        If data(3) = 10 Then month = "Oct"
        If data(3) = 11 Then month = "Nov"
        If data(3) = 12 Then month = "Dec"
        Logger_Date_Box.Text = "" : Logger_Date_Box.Text = Format(data(2), "00") & "/" & month & "/20" & Format(data(4), "00")
        Actual_hours.Text = data(5)
        Actual_minutes.Text = data(6)
        ' Setting Log_hours fires Log_hours_ValueChanged, which adjusts the minute and event
        ' limits before the event values are loaded further down.
        Log_hours.Value = data(5)
        Log_minutes.Value = data(6)
        If data(7) = 1 Then Actual_enabled.Text = " Enabled"
        If data(7) = 0 Then Actual_enabled.Text = " Disabled"
        If data(7) = 1 Then Log_event_enabled.Checked = True
        If data(7) = 0 Then Log_event_enabled.Checked = False
        logger_type = 0
        CLEAN_PROBE_ENABLED.Enabled = False
        ' The same type check as in Update: for example, 22 becomes 7 (EC) with logger_type 1.
        If data(8) > 14 Then data(8) = data(8) - 15 : logger_type = 1 : CLEAN_PROBE_ENABLED.Enabled = True
        Actual_sensor.Text = "" 'Get sensor type
        If data(8) = 0 Then Actual_sensor.Text = " Temp" : logger_sensor = 0 : TEMP_BUTTON.Checked = True
        If data(8) = 1 Then Actual_sensor.Text = " Baro" : logger_sensor = 1 : BARO_BUTTON.Checked = True
        If data(8) = 2 Then Actual_sensor.Text = " Depth" : logger_sensor = 2 : DEPTH_BUTTON.Checked = True
        If data(8) = 3 Then Actual_sensor.Text = " Turb" : logger_sensor = 3 : TURB_BUTTON.Checked = True
        If data(8) = 4 Then Actual_sensor.Text = " pH" : logger_sensor = 4 : PH_BUTTON.Checked = True
        If data(8) = 5 Then Actual_sensor.Text = " ORP" : logger_sensor = 5 : ORP_BUTTON.Checked = True
        If data(8) = 6 Then Actual_sensor.Text = " DO" : logger_sensor = 6 : DO_BUTTON.Checked = True
        If data(8) = 7 Then Actual_sensor.Text = " EC" : logger_sensor = 7 : EC_BUTTON.Checked = True
        If data(8) = 8 Then Actual_sensor.Text = " AUX1" : logger_sensor = 8 : AUX1_BUTTON.Checked = True
        If data(8) = 9 Then Actual_sensor.Text = " AUX2" : logger_sensor = 9 : AUX2_BUTTON.Checked = True
        If data(8) = 10 Then Actual_sensor.Text = " AUX3" : logger_sensor = 10 : AUX3_BUTTON.Checked = True
        If data(8) = 11 Then Actual_sensor.Text = " AUX4" : logger_sensor = 11 : AUX4_BUTTON.Checked = True
        If data(8) = 12 Then Actual_sensor.Text = " AUX5" : logger_sensor = 12 : AUX5_BUTTON.Checked = True
        If data(8) = 13 Then Actual_sensor.Text = " AUX6" : logger_sensor = 13 : AUX6_BUTTON.Checked = True
        Log_event_amount.Value = data(12)
        ' While CLEAN_PROBE_ENABLED is unchecked, the CLEAN_PROBE handler puts this back to 0, so it
        ' is ticked when the logger cleans its probe.
        CLEAN_PROBE_ENABLED.Checked = data(11) > 0
        ' For example, a reported 12 stays 12 because the box was ticked just before; with 0 the
        ' box stays unticked and the value is 0.
        CLEAN_PROBE.Value = data(11)
        Log_event_amount.Refresh() : CLEAN_PROBE.Refresh()
        Actual_clean.Text = "" : Actual_clean.Text = data(11)
        If data(11) > 0 Then Actual_clean.Enabled = True : Label5.Enabled = True
        If data(11) = 0 Then Actual_clean.Enabled = False : Label5.Enabled = False
        Actual_event_hours.Text = data(9)
        Actual_event_minutes.Text = data(10)
        Log_event_hours.Value = data(9)
        Log_event_minutes.Value = data(10)
        Actual_amount.Text = data(12)
        If data(13) = 1 Then EC_correction.Text = " None"
        If data(13) = 2 Then EC_correction.Text = " 20C"
        If data(13) = 4 Then EC_correction.Text = " 25C"
        ' Each branch sets all three buttons so that exactly the reported choice is shown; the
        ' codes match those the EC handlers store in logger_ec_correction.
        If data(13) = 1 Then EC_none_Button.Checked = True : EC_20_Button.Checked = False : EC_25_Button.Checked = False
        If data(13) = 2 Then EC_20_Button.Checked = True : EC_none_Button.Checked = False : EC_25_Button.Checked = False
        If data(13) = 4 Then EC_25_Button.Checked = True : EC_none_Button.Checked = False : EC_20_Button.Checked = False


    End Sub

    Private Sub Log_event_enabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Log_event_enabled.CheckedChanged
        ' Enabling unlocks the event controls and seeds the event interval from the log interval;
        ' disabling only locks them and keeps their values.
        If Log_event_enabled.Checked = True Then
            Sensor_List.Enabled = True
            Log_event_hours.Enabled = True
            Log_event_minutes.Enabled = True
            Log_event_amount.Enabled = True
            ' Starts the event interval at half the log hours, rounded up to a whole hour, for
            ' example 4 h gives 2 h and 1 h gives 1 h. The minutes start at the current lowest log
            ' minute, which is 0 or 1.
            Log_event_hours.Value = Math.Ceiling(Log_hours.Value / 2)
            Log_event_minutes.Value = Log_minutes.Minimum
        End If
        If Log_event_enabled.Checked = False Then
            Sensor_List.Enabled = False
            Log_event_hours.Enabled = False
            Log_event_minutes.Enabled = False
            Log_event_amount.Enabled = False
        End If
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub EC_correction_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EC_correction.TextChanged

    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    Private Sub Logger_time_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logger_time.ValueChanged

    End Sub

    Private Sub Logger_date_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logger_date.ValueChanged

    End Sub

    Private Sub EC_none_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EC_none_Button.CheckedChanged
        logger_ec_correction = 1

    End Sub

    Private Sub EC_20_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EC_20_Button.CheckedChanged
        logger_ec_correction = 2

    End Sub

    Private Sub EC_25_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EC_25_Button.CheckedChanged
        logger_ec_correction = 4

    End Sub

    Private Sub Log_hours_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Log_hours.ValueChanged
        ' With zero hours the minutes must be at least 1, so the log interval can never be 0:00.
        If Log_hours.Value = 0 Then Log_minutes.Minimum = 1
        If Log_hours.Value > 0 Then Log_minutes.Minimum = 0
        ' Keeps the event interval no longer than the log interval. For example, with log 2 h 30 m
        ' and event 3 h, the event hours drop to 2, the event minutes are set to 30 and capped at
        ' 30.
        If Log_event_hours.Value > Log_hours.Value Then Log_event_hours.Value = Log_hours.Value
        If Log_event_hours.Value = Log_hours.Value Then Log_event_minutes.Value = Log_minutes.Value
        If Log_event_hours.Value = Log_hours.Value Then Log_event_minutes.Maximum = Log_minutes.Value
        ' When the event hours are below the log hours, any minute up to 59 still gives a shorter
        ' interval.
        If Log_event_hours.Value < Log_hours.Value Then Log_event_minutes.Maximum = 59
        If Log_event_hours.Value = 0 Then Log_event_minutes.Minimum = 1
        If Log_event_hours.Value > 0 Then Log_event_minutes.Minimum = 0

    End Sub

    Private Sub Log_event_hours_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Log_event_hours.ValueChanged
        ' The same zero-hours rule as the log interval: 0 event hours forces at least 1 event
        ' minute.
        If Log_event_hours.Value = 0 Then Log_event_minutes.Minimum = 1
        If Log_event_hours.Value > 0 Then Log_event_minutes.Minimum = 0
        ' Clamping here fires this handler again with the lower value, and that pass applies the
        ' matching minute limits.
        If Log_event_hours.Value > Log_hours.Value Then Log_event_hours.Value = Log_hours.Value
        If Log_event_hours.Value = Log_hours.Value Then Log_event_minutes.Maximum = Log_minutes.Value
        If Log_event_hours.Value < Log_hours.Value Then Log_event_minutes.Maximum = 59

    End Sub

    Private Sub Log_event_minutes_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Log_event_minutes.ValueChanged
        If Log_event_hours.Value = 0 Then Log_event_minutes.Minimum = 1
        If Log_event_hours.Value > 0 Then Log_event_minutes.Minimum = 0
        ' Only widens the maximum back to 59; narrowing to Log_minutes happens in the hour
        ' handlers and in Log_minutes_ValueChanged.
        If Log_event_hours.Value < Log_hours.Value Then Log_event_minutes.Maximum = 59

    End Sub

    Private Sub Log_minutes_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Log_minutes.ValueChanged
        ' When the event hours equal the log hours, the event minutes may not exceed the log
        ' minutes. For example, log 1 h 20 m caps event minutes at 20.
        If Log_event_hours.Value = Log_hours.Value Then Log_event_minutes.Maximum = Log_minutes.Value
        If Log_event_hours.Value < Log_hours.Value Then Log_event_minutes.Maximum = 59
        If Log_event_hours.Value = 0 Then Log_event_minutes.Minimum = 1
        If Log_event_hours.Value > 0 Then Log_event_minutes.Minimum = 0

    End Sub

    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EXIT_BUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXIT_BUTTON.Click
        ' Returns Cancel to the caller and closes without sending anything to the logger.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub TEMP_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEMP_BUTTON.CheckedChanged
        ' Each sensor handler writes its code whenever its button's state changes, without testing
        ' Checked.
        new_sensor = 0

    End Sub

    Private Sub DEPTH_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEPTH_BUTTON.CheckedChanged
        new_sensor = 2

    End Sub

    Private Sub BARO_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BARO_BUTTON.CheckedChanged
        ' Barometric is code 1 and depth is code 2, so the numbering does not follow the order of
        ' these handlers.
        new_sensor = 1

    End Sub

    Private Sub PH_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PH_BUTTON.CheckedChanged
        new_sensor = 4

    End Sub

    Private Sub ORP_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ORP_BUTTON.CheckedChanged
        new_sensor = 5

    End Sub

    Private Sub EC_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EC_BUTTON.CheckedChanged
        new_sensor = 7

    End Sub

    Private Sub DO_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_BUTTON.CheckedChanged
        new_sensor = 6

    End Sub

    Private Sub AUX1_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUX1_BUTTON.CheckedChanged
        new_sensor = 8

    End Sub

    Private Sub AUX2_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUX2_BUTTON.CheckedChanged
        new_sensor = 9

    End Sub

    Private Sub AUX3_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUX3_BUTTON.CheckedChanged
        new_sensor = 10

    End Sub

    Private Sub AUX4_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUX4_BUTTON.CheckedChanged
        new_sensor = 11

    End Sub

    Private Sub AUX5_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUX5_BUTTON.CheckedChanged
        new_sensor = 12

    End Sub

    Private Sub AUX6_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AUX6_BUTTON.CheckedChanged
        new_sensor = 13

    End Sub

    Private Sub Log_event_amount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Log_event_amount.ValueChanged

    End Sub

    Private Sub memory_box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CLEAN_PROBE_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLEAN_PROBE.ValueChanged
        ' Keeps the clean count at 0 while cleaning is switched off, so Update sends 0 for it.
        If CLEAN_PROBE_ENABLED.Checked = False Then CLEAN_PROBE.Value = 0 : Exit Sub

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub CLEAN_PROBE_ENABLED_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLEAN_PROBE_ENABLED.CheckedChanged
        ' Ticking the box only unlocks the count and its caption; the count is typed in
        ' afterwards.
        If CLEAN_PROBE_ENABLED.Checked = True Then
            CLEAN_PROBE.Enabled = True
            Label1.Enabled = True
        End If
        If CLEAN_PROBE_ENABLED.Checked = False Then
            CLEAN_PROBE.Enabled = False
            Label1.Enabled = False
            ' Zeroing here triggers CLEAN_PROBE_ValueChanged, which finds the box unticked and
            ' sets 0 again.
            CLEAN_PROBE.Value = 0
            Exit Sub
        End If
    End Sub

    Private Sub Actual_clean_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Actual_clean.TextChanged

    End Sub

    Private Sub TURB_BUTTON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TURB_BUTTON.CheckedChanged
        new_sensor = 3
        ' The dialog opens only when the button becomes checked. That includes Load or Update
        ' ticking it because the logger reported sensor 3.
        If TURB_BUTTON.Checked = True Then
            Turb_box.ShowDialog()
            Exit Sub
        End If

    End Sub
End Class
