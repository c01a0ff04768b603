' Turns the fixed-position characters of one logger record into numeric sensor readings and shows
' some of them on the form. Each Convert_ routine reads characters from Data(Record, n) and gives
' each one a place value. It writes the result into that record's slot of a per-sensor array. All
' of these routines share the digit scratch array and the Record index, so Record must be set and
' Data filled before any of them runs. A "-" in a sensor's checked position means no reading, and
' the routine exits without writing. The class also blanks the readouts, runs the logger setup
' dialog and then recomputes the days of memory left.
Imports System.IO.Ports
Imports System
Imports System.Environment

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Convert_AUX6()

        ' Field 145 holds the probe firmware version. It is tested against 9 only after the type
        ' labels are set, so the labels update even for older firmware.
        PROBE_VER(Record) = Data(Record, 145)

        ' These defaults are what remain after any early exit below. AUX6_TYPE_SHORT and
        ' AUX6_UNITS_SHORT are not reset, so a code that matches no case keeps the short names
        ' from the previous call.
        AUX6(Record) = 0
        AUX6_OUT.Text = "-----"
        AUX6_TYPE.Text = ""
        AUX6_UNITS(Record) = ""
        AUX6_TYP(Record) = ""

        ' Field 295 is a one-character sensor type code. Every If compares the same value with a
        ' different literal, so at most one branch applies.
        If Data(Record, 295) = "1" Then                 'Ammonium
            AUX6_TYPE.Text = "Ammonium"
            AUX6_UNITS(Record) = "mg/L"
            AUX6_TYPE_SHORT = "NH4"
            AUX6_UNITS_SHORT = "mg/L"
        End If

        If Data(Record, 295) = "2" Then               'Chloride
            AUX6_TYPE.Text = "Chloride"
            AUX6_UNITS(Record) = "mg/L"
            AUX6_TYPE_SHORT = "Cl"
            AUX6_UNITS_SHORT = "mg/L"
        End If

        If Data(Record, 295) = "3" Then               'Fluoride
            AUX6_TYPE.Text = "Fluoride"
            AUX6_UNITS(Record) = "mg/L"
            AUX6_TYPE_SHORT = " F"
            AUX6_UNITS_SHORT = "mg/L"
        End If

        If Data(Record, 295) = "4" Then               'Nitrate
            AUX6_TYPE.Text = "Nitrate"
            AUX6_UNITS(Record) = "mg/L"
            AUX6_TYPE_SHORT = "NO3"
            AUX6_UNITS_SHORT = "mg/L"
        End If

        If Data(Record, 295) = "5" Then               'Calcium
            AUX6_TYPE.Text = "Calcium"
            AUX6_UNITS(Record) = "mg/L"
            AUX6_TYPE_SHORT = "Ca2"
            AUX6_UNITS_SHORT = "mg/L"
        End If

        If Data(Record, 295) = "@" Then               'Turbidity
            AUX6_TYPE.Text = "Turbidity"
            AUX6_UNITS(Record) = "NTU"
            AUX6_TYPE_SHORT = "TURB"
            AUX6_UNITS_SHORT = "NTU"
        End If

        If Data(Record, 295) = "A" Then             'Chlorophyll
            AUX6_TYPE.Text = "Chlorophyll"
            AUX6_UNITS(Record) = "ug/L"
            AUX6_TYPE_SHORT = "Cphl"
            AUX6_UNITS_SHORT = "ug/L"
        End If

        If Data(Record, 295) = "B" Then               'BGA-Phycocyanin (BGA-PC)
            AUX6_TYPE.Text = "BGA-PC"
            AUX6_UNITS(Record) = "Cells/mL"
            AUX6_TYPE_SHORT = "BGA-PC"
            AUX6_UNITS_SHORT = "C/mL"
        End If

        If Data(Record, 295) = "C" Then               'BGA-Phycoerythrin (BGA-PE)
            AUX6_TYPE.Text = "BGA-PE"
            AUX6_UNITS(Record) = "Cells/mL"
            AUX6_TYPE_SHORT = "BGA-PE"
            AUX6_UNITS_SHORT = "C/mL"
        End If

        If Data(Record, 295) = "D" Then             'Fluorescent Dye - RIT
            AUX6_TYPE.Text = "Rhodamine Wt"
            AUX6_UNITS(Record) = "ug/L"
            AUX6_TYPE_SHORT = "Rhod"
            AUX6_UNITS_SHORT = "ug/L"
        End If

        If Data(Record, 295) = "E" Then             'Fluorescent Dye - Fluorescein
            AUX6_TYPE.Text = "Fluorescein"
            AUX6_UNITS(Record) = "ug/L"
            AUX6_TYPE_SHORT = "Fcein"
            AUX6_UNITS_SHORT = "ug/L"
        End If

        If Data(Record, 295) = "F" Then             'OIL Fingerprint
            AUX6_TYPE.Text = "Refined Oil"
            AUX6_UNITS(Record) = "ug/L"
            AUX6_TYPE_SHORT = "OIL"
            AUX6_UNITS_SHORT = "ug/L"
        End If

        If Data(Record, 295) = "G" Then               'CDOM
            AUX6_TYPE.Text = "CDOM"
            AUX6_UNITS(Record) = "ug/L"
            AUX6_TYPE_SHORT = "CDOM"
            AUX6_UNITS_SHORT = "ug/L"
        End If


        ' Builds, for example, "Ammonium (mg/L)". An unrecognised code leaves both parts empty and
        ' gives " ()".
        AUX6_TYP(Record) = AUX6_TYPE.Text & " (" & AUX6_UNITS(Record) & ")"

        If PROBE_VER(Record) <> 9 Then Exit Sub               'OLD VERSION FIRMWARE

        If Data(Record, 293) = "" Then Exit Sub               ' NO DATA

        ' Field 294 has two jobs: "3" marks the AUX as not connected, and "1" or "2" gives the
        ' number of decimal places used below.
        If Data(Record, 294) = "3" Then Exit Sub              'AUX Not Connected

        ': COMPUTE AUX6 
        GroupBox15.Enabled = True

        ' Fields 288–293 hold six digits, most significant first. Each character is turned into a
        ' number by implicit conversion before it is weighted.
        digit(1) = Data(Record, 288)
        digit(2) = Data(Record, 289)
        digit(3) = Data(Record, 290)
        digit(4) = Data(Record, 291)
        digit(5) = Data(Record, 292)
        digit(6) = Data(Record, 293)
        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10
        ' For example, the characters "001234" give 1 000 + 200 + 30 + 4 = 1234.
        AUX6(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)

        ' The text is first written as a whole number, for example "1,234 mg/L". The two blocks
        ' below overwrite it when field 294 says the value has decimals.
        AUX6_OUT.Text = Format(AUX6(Record), "###,##0") & " " & AUX6_UNITS(Record)


        ' Code "1" turns 1234 into 123.4, shown as "123.4 mg/L". Code "2" below turns it into
        ' 12.34, shown with two places.
        If (Data(Record, 294) = "1") Then             ' note data has a decimal
            AUX6(Record) = AUX6(Record) / 10
            AUX6_OUT.Text = Format(AUX6(Record), "###,##0.0") & " " & AUX6_UNITS(Record)
        End If

        If (Data(Record, 294) = "2") Then             ' note data has a decimal
            AUX6(Record) = AUX6(Record) / 100
            AUX6_OUT.Text = Format(AUX6(Record), "###,##0.00") & " " & AUX6_UNITS(Record)
        End If

    End Sub

    Private Sub Convert_AUX7()

        ' Uses the same six-digit layout as AUX6, but in fields 314–319, with field 320 as the
        ' decimal and connection code. There is no type lookup and no group box here.
        PROBE_VER(Record) = Data(Record, 145)

        AUX7(Record) = 0
        AUX7_OUT.Text = "-----"

        If PROBE_VER(Record) <> 9 Then Exit Sub               'OLD VERSION FIRMWARE

        ' Field 319 is the least significant digit, so an empty or "-" value there means there is
        ' no reading to assemble.
        If Data(Record, 319) = "" Then Exit Sub               ' NO DATA
        If Data(Record, 319) = "-" Then Exit Sub              ' IS NOT CONNECTED

        If Data(Record, 320) = "3" Then Exit Sub              ' AUX NOT CONNECTED
        ': COMPUTE AUX7 

        digit(1) = Data(Record, 314)
        digit(2) = Data(Record, 315)
        digit(3) = Data(Record, 316)
        digit(4) = Data(Record, 317)
        digit(5) = Data(Record, 318)
        digit(6) = Data(Record, 319)
        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10
        ' "012345" gives 12345; code "2" in field 320 then makes it 123.45.
        AUX7(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)


        If (Data(Record, 320) = "1") Then AUX7(Record) = AUX7(Record) / 10 ' decimal
        If (Data(Record, 320) = "2") Then AUX7(Record) = AUX7(Record) / 100 ' decimal


        ' The unit and the two decimal places are fixed here, whatever field 320 says. On an early
        ' exit this text stays "-----".
        AUX7_OUT.Text = Format(AUX7(Record), "###,##0.00") & " mg/L"

      
    End Sub

    Private Sub Convert_TEMP()

        ' A "-" in field 17 means no reading, and temp(Record) is left as it was.
        If Data(Record, 17) = "-" Then Exit Sub

        ' A leading "-" in field 16 marks a negative value. Its tens digit counts as 0, and the
        ' sign is applied at the end.
        If Data(Record, 16) = "-" Then
            digit(1) = 0
        Else
            digit(1) = Data(Record, 16)
        End If
        digit(2) = Data(Record, 17)
        If Data(Record, 18) <> "." Then digit(3) = Data(Record, 18)
        digit(4) = Data(Record, 19)
        digit(1) = digit(1) * 10
        digit(4) = digit(4) * 0.1
        ' In the usual "dd.d" form, "23.4" gives 20 + 3 + 0.4 = 23.4. "-5.2" gives 5.2 here, which
        ' becomes -5.2 at the end.
        temp(Record) = digit(1) + digit(2) + digit(4)

        ' With no point in field 18, the first three digits are read as a whole number and field
        ' 19 is ignored: "1234" gives 123, and "-123" gives -12, the "-" again counting as 0.
        If Data(Record, 18) <> "." Then ' decimal is present in the data
            If Data(Record, 16) <> "-" Then digit(1) = Data(Record, 16)
            digit(2) = Data(Record, 17)
            digit(3) = Data(Record, 18)
            digit(4) = Data(Record, 19)

            digit(1) = digit(1) * 100
            digit(2) = digit(2) * 10
            temp(Record) = digit(1) + digit(2) + digit(3)
        End If


        ' The sign is applied after either path, so it covers both the point and no-point layouts.
        If Data(Record, 16) = "-" Then temp(Record) = temp(Record) * -1

    End Sub

    Private Sub Convert_BARO()

        ' There is no "-" check for this sensor. Field 93 is a decimal code that sets the place
        ' value of the four digits in fields 77–80.
        digit(1) = Data(Record, 77)
        digit(2) = Data(Record, 78)
        digit(3) = Data(Record, 79)
        digit(4) = Data(Record, 80)
        ' Code "0" reads the four digits as a whole number: "1013" gives 1013.
        If (Data(Record, 93) = "0") Then 'decimal
            digit(1) = digit(1) * 1000
            digit(2) = digit(2) * 100
            digit(3) = digit(3) * 10

        End If
        ' Code "1" reads them as "dd.dd", with digit(2) kept at weight 1: "2992" gives 20 + 9 +
        ' 0.9 + 0.02 = 29.92.
        If (Data(Record, 93) = "1") Then 'decimal
            digit(1) = digit(1) * 10
            digit(3) = digit(3) * 0.1
            digit(4) = digit(4) * 0.01
        End If
        baro(Record) = digit(1) + digit(2) + digit(3) + digit(4)

    End Sub

    Private Sub Convert_DO()

        If Data(Record, 50) = "-" Then Exit Sub

        ' Fields 50–53 are read as "dd.dd": "0825" gives 8.25.
        digit(1) = Data(Record, 50)
        digit(2) = Data(Record, 51)
        digit(3) = Data(Record, 52)
        digit(4) = Data(Record, 53)
        digit(1) = digit(1) * 10
        digit(3) = digit(3) * 0.1
        digit(4) = digit(4) * 0.01
        dox(Record) = digit(1) + digit(2) + digit(3) + digit(4)


    End Sub

    Private Sub Convert_DO_PC()

        If Data(Record, 45) = "-" Then Exit Sub ' THIS MEANS THAT NO SENSOR IS PRESENT, OR DATA FORMAT IS WRONG

        ' Fields 45–48 are read as "ddd.d": "0987" gives 0 + 90 + 8 + 0.7 = 98.7.
        digit(1) = Data(Record, 45)
        digit(2) = Data(Record, 46)
        digit(3) = Data(Record, 47)
        digit(4) = Data(Record, 48)
        digit(1) = digit(1) * 100
        digit(2) = digit(2) * 10
        digit(4) = digit(4) * 0.1
        dox_pc(Record) = digit(1) + digit(2) + digit(3) + digit(4)


    End Sub

    Private Sub Convert_SAL()

        ' The "-" test always looks at field 70, even when the value itself is taken from fields
        ' 66–69 below.
        If Data(Record, 70) = "-" Then Exit Sub

        digit(1) = Data(Record, 70)
        digit(2) = Data(Record, 71)
        digit(3) = Data(Record, 72)
        digit(4) = Data(Record, 73)

        ' When field 96 is "0", the four digits come from fields 66–69 instead. They use the same
        ' "dd.dd" weights, so "3512" gives 35.12.
        If Data(Record, 96) = "0" Then                          'decimal was 0 so shift data
            digit(1) = Data(Record, 66)
            digit(2) = Data(Record, 67)
            digit(3) = Data(Record, 68)
            digit(4) = Data(Record, 69)
        End If

        digit(1) = digit(1) * 10
        digit(3) = digit(3) * 0.1
        digit(4) = digit(4) * 0.01
        sal(Record) = digit(1) + digit(2) + digit(3) + digit(4)


    End Sub

    Private Sub Convert_SSG()

        If Data(Record, 74) = "-" Then Exit Sub

        ' Fields 74–76 are read as "dd.d": "254" gives 20 + 5 + 0.4 = 25.4.
        digit(1) = Data(Record, 74)
        digit(2) = Data(Record, 75)
        digit(3) = Data(Record, 76)
        digit(1) = digit(1) * 10
        digit(3) = digit(3) * 0.1
        ssg(Record) = digit(1) + digit(2) + digit(3)


    End Sub

    Private Sub Convert_TURB()

        If Data(Record, 12) = "-" Then Exit Sub

        digit(1) = Data(Record, 12)
        digit(2) = Data(Record, 13)
        ' digit is shared scratch, so digit(3) keeps an earlier value here. The "." path below never
        ' reads it.
        If Data(Record, 14) <> "." Then digit(3) = Data(Record, 14)
        digit(4) = Data(Record, 15)

        ' When field 14 is a point, the layout is "dd.d": "12.5" gives 10 + 2 + 0.5 = 12.5.
        If Data(Record, 14) = "." Then
            digit(1) = digit(1) * 10
            digit(4) = digit(4) * 0.1
            turb(Record) = digit(1) + digit(2) + digit(4)
        End If

        ' With no point, all four characters form a whole number: "1234" gives 1000 + 200 + 30 + 4
        ' = 1234.
        If Data(Record, 14) <> "." Then ' decimal is present in the data
            digit(1) = digit(1) * 1000
            digit(2) = digit(2) * 100
            digit(3) = digit(3) * 10
            turb(Record) = digit(1) + digit(2) + digit(3) + digit(4)
        End If

    End Sub

    Private Sub Convert_RES()

        If Data(Record, 87) = "-" Then Exit Sub

        ' Fields 87–92 form a six-digit whole number, so "012345" gives 12345. TDS and EC below
        ' use the same weights on their own fields.
        digit(1) = Data(Record, 87)
        digit(2) = Data(Record, 88)
        digit(3) = Data(Record, 89)
        digit(4) = Data(Record, 90)
        digit(5) = Data(Record, 91)
        digit(6) = Data(Record, 92)

        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10

        res(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)


    End Sub

    Private Sub Convert_TDS()

        If Data(Record, 60) = "-" Then Exit Sub    ' THIS MEANS NO SENSOR IS CONNECTED OR BAD DATA FORMAT

        ' Fields 60–65 use the same six-digit whole-number weights as resistivity.
        digit(1) = Data(Record, 60)
        digit(2) = Data(Record, 61)
        digit(3) = Data(Record, 62)
        digit(4) = Data(Record, 63)
        digit(5) = Data(Record, 64)
        digit(6) = Data(Record, 65)
        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10
        tds(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)

    End Sub

    Private Sub Convert_EC()

        If Data(Record, 54) = "-" Then Exit Sub

        ' Fields 54–59 use the same six-digit whole-number weights; for example, "001413" gives
        ' 1413.
        digit(1) = Data(Record, 54)
        digit(2) = Data(Record, 55)
        digit(3) = Data(Record, 56)
        digit(4) = Data(Record, 57)
        digit(5) = Data(Record, 58)
        digit(6) = Data(Record, 59)
        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10
        ec(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)
      
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes SerialPort1. This method carries no Handles clause.
        Me.SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' Blanks every readout box, then disables and unchecks the six AUX group boxes
    ''' (GroupBox10–15). AUX6_OUT ends up empty here, whereas Convert_AUX6 writes "-----" when there
    ''' is no data.
    ''' </summary>
    Private Sub Clear_all_boxes()

        TEMP_BOX.Text = ""
        BARO_BOX.Text = ""
        DEPTH_BOX.Text = ""
        TURB_BOX.Text = ""
        TURB_ZERO_CAL_DATE_BOX.Text = ""
        TURB_RANGE_CAL_DATE_BOX.Text = ""

        PH_BOX.Text = ""
        MV_BOX.Text = ""
        PH7_CAL_BOX.Text = ""
        PH4_CAL_BOX.Text = ""
        ORP_BOX.Text = ""
        ORP_CAL_BOX.Text = ""
        DO_PC_BOX.Text = ""
        DO_BOX.Text = ""
        DO_ZERO_CAL_BOX.Text = ""
        DO_CAL_100_BOX.Text = ""
        EC_BOX.Text = ""
        RES_BOX.Text = ""
        EC_CAL_BOX.Text = ""
        TDS_BOX.Text = ""
        SAL_BOX.Text = ""
        SSG_BOX.Text = ""

        Mem_used_box.Text = ""
        Mem_free_box.Text = ""
        Batt_condition_box.Text = ""
        Est_life_box.Text = ""
        EC_NOTE_BOX.Text = ""

        AUX7_OUT.Text = ""

        AUX1_OUT.Text = ""
        AUX1_P1.Text = ""
        AUX1_P2.Text = ""
        AUX1_P3.Text = ""
        GroupBox10.Enabled = False
        AUX1_CheckBox.Checked = False

        AUX2_OUT.Text = ""
        AUX2_P1.Text = ""
        AUX2_P2.Text = ""
        AUX2_P3.Text = ""
        GroupBox11.Enabled = False
        AUX2_CheckBox.Checked = False

        AUX3_OUT.Text = ""
        AUX3_P1.Text = ""
        AUX3_P2.Text = ""
        AUX3_P3.Text = ""
        GroupBox12.Enabled = False
        AUX3_CheckBox.Checked = False

        AUX4_OUT.Text = ""
        AUX4_P1.Text = ""
        AUX4_P2.Text = ""
        AUX4_P3.Text = ""
        GroupBox13.Enabled = False
        AUX4_CheckBox.Checked = False

        AUX5_OUT.Text = ""
        AUX5_P1.Text = ""
        AUX5_P2.Text = ""
        AUX5_P3.Text = ""
        GroupBox14.Enabled = False
        AUX5_CheckBox.Checked = False

        AUX6_OUT.Text = ""
        AUX6_P1.Text = ""
        AUX6_P2.Text = ""
        AUX6_P3.Text = ""
        GroupBox15.Enabled = False
        AUX6_CheckBox.Checked = False

        ' Refresh repaints the form at once, so the cleared boxes show before the message loop
        ' would repaint them.
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' This handler, and the other empty ones below, receive their event and do nothing.
    ''' </summary>
    Private Sub ToolTip2_Popup( _
          ByVal sender As System.Object, _
          ByVal e As System.Windows.Forms.PopupEventArgs) _
          Handles ToolTip2.Popup


    End Sub

    Private Sub ORP_CheckBox_CheckedChanged( _
          ByVal sender As System.Object, _
          ByVal e As System.EventArgs) _
          Handles ORP_CheckBox.CheckedChanged
    End Sub

    Private Sub LOGGER_SETUP_Click( _
          ByVal sender As System.Object, _
          ByVal e As System.EventArgs) _
          Handles LOGGER_SETUP.Click
        ' ShowDialog blocks until the setup screen closes, so update_mem_box reads whatever values
        ' the dialog left in its Actual_ fields.
        SETUP_SCREEN.ShowDialog()

        update_mem_box()

    End Sub

    ''' <summary>
    ''' Recomputes Memory Remaining, with the formula of Timer1_Tick, from the settings that the
    ''' setup screen last read from the logger. Where it read none, the box keeps its text.
    ''' </summary>
    Private Sub update_mem_box()
        If SETUP_SCREEN.Actual_hours.Text = "" Then Exit Sub
        Log_hours = Val(SETUP_SCREEN.Actual_hours.Text)
        Log_minutes = Val(SETUP_SCREEN.Actual_minutes.Text)
        Log_event_enabled = 0
        ' The match is exact, including the leading space, so any other text leaves event logging
        ' counted as off.
        If SETUP_SCREEN.Actual_enabled.Text = " Enabled" Then Log_event_enabled = 1
        Log_event_hours = Val(SETUP_SCREEN.Actual_event_hours.Text)
        Log_event_minutes = Val(SETUP_SCREEN.Actual_event_minutes.Text)

        ' mem_sets is the number of recordings per day. A 0 h 15 min interval gives 15 minutes and
        ' 1440 / 15 = 96 sets.
        mem_minutes = Log_minutes + (Log_hours * 60)
        mem_sets = (24 * 60) / mem_minutes
        event_minutes = Log_event_minutes + (Log_event_hours * 60)
        event_sets = (24 * 60) / event_minutes
        ' Event recordings are added only when event logging is on and its interval differs from
        ' the main one. With a 1 h event interval, the 96 sets become 96 + 24 = 120.
        If Log_event_enabled = 1 And mem_minutes <> event_minutes Then
            mem_sets = mem_sets + event_sets
        End If
        ' Int drops the fraction. With mem_counter at 3000 and 120 sets, (15000 − 3000) / 120
        ' gives 100, shown as "100 Days".
        mem_days = Int((15000 - mem_counter) / mem_sets)
        Mem_free_box.Text = mem_days & " Days"
    End Sub

    Private Sub Label27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label27.Click

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub
End Class
