' Fills the record view with the readings of the record picked in CheckedListBox1, taking every
' value from one row of the shared Data array. Most boxes are built by joining Data columns,
' mostly single digits, with a decimal point or unit suffix inserted at fixed positions, and a "-"
' in a reading's test column blanks it. Depth, mV, ORP, EC, resistivity and TDS instead call their
' Convert_ routine and then format the matching per-record array, so each call must come before
' its array is read. Every calibration date uses the same steps, sharing month_number, Month and
' Century with Convert_Month, and the six auxiliary slots repeat one 26-column layout.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change, reading Maxrecord, Record and Data and writing Record,
    ''' PROBE_VER and CLEAN_FLAGS for the chosen row.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox1.SelectedIndexChanged

        ' With Maxrecord zero or negative the handler leaves at once, so every box keeps the text
        ' of the last record shown.
        If Maxrecord < 0 Then

            Exit Sub
        End If

        If Maxrecord = 0 Then
            Exit Sub
        End If

        ' Record must already be non-negative before the new selection is read; a negative value
        ' here blocks the update even when the user picks an item.
        If Record < 0 Then
            Exit Sub
        End If
        ' SelectedIndex is -1 when nothing is selected, and that case is mapped to record 0 so the
        ' Data row index stays valid.
        Record = CheckedListBox1.SelectedIndex
        If Record < 0 Then
            Record = 0
        End If
        ' Four temperature columns, a degree sign, then column 20 as the unit letter.
        TEMP_BOX.Text = Data(Record, 16) + Data(Record, 17) + Data(Record, 18) + Data(Record, 19) + "°" + Data(Record, 20)
        ' Column 93 picks the pressure format from the same four digits: "0" gives "1013 mb"
        ' style, "1" puts a point after two digits, e.g. 2,9,9,2 gives "29.92 inHg"; any other
        ' value leaves BARO_BOX unchanged from the previous record.
        If Data(Record, 93) = "0" Then
            BARO_BOX.Text = Data(Record, 77) + Data(Record, 78) + Data(Record, 79) + Data(Record, 80) + " mb"
        End If
        If Data(Record, 93) = "1" Then
            BARO_BOX.Text = Data(Record, 77) + Data(Record, 78) + "." + Data(Record, 79) + Data(Record, 80) + " inHg"
        End If
        ' Cleared first so a record with no depth does not keep the previous record's depth.
        DEPTH_BOX.Text = ""
        ' convert_depth has to run before depth(Record) is read, and column 157 supplies the unit
        ' text after the number.
        If Not Data(Record, 153) = "-" Then
            convert_depth()
            DEPTH_BOX.Text = Format(depth(Record), "##0.00") + " " + Data(Record, 157)

        End If

        ' Column 145 is compared with the number 9, so Visual Basic converts the stored value
        ' before comparing; 9 selects the cleaning-status display, any other value enables the
        ' turbidity group.
        If Not Data(Record, 145) = 9 Then
            GroupBox2.Enabled = True
            TURB_BOX.Text = Data(Record, 12) + Data(Record, 13) + Data(Record, 14) + Data(Record, 15) + " NTU"
            month_number = 0
            ' The month comes from two digit columns, e.g. "1" and "2" give 12; when the tens
            ' column is "-" month_number stays 0 and the placeholder below is used.
            If Not Data(Record, 129) = "-" Then month_number = CSng(Data(Record, 129)) * 10 + CSng(Data(Record, 130))
            Century = "-20" : Convert_Month()
            ' The date text is the day digits, "-", Month, Century, then the two year digits. For
            ' example, day "05" and year "23" give "05-" + Month + "-2023".
            TURB_ZERO_CAL_DATE_BOX.Text = Data(Record, 127) + Data(Record, 128) + "-" + Month + Century + Data(Record, 131) + Data(Record, 132)
            ' The placeholder is set before the "-" test on column 12, so a missing turbidity
            ' reading blanks the date even when the month was valid.
            If month_number = 0 Then TURB_ZERO_CAL_DATE_BOX.Text = "-- --- --"
            If Data(Record, 12) = "-" Then TURB_ZERO_CAL_DATE_BOX.Text = ""


            month_number = 0
            If Not Data(Record, 135) = "-" Then month_number = CSng(Data(Record, 135)) * 10 + CSng(Data(Record, 136))
            Century = "-20" : Convert_Month()
            TURB_RANGE_CAL_DATE_BOX.Text = Data(Record, 133) + Data(Record, 134) + "-" + Month + Century + Data(Record, 137) + Data(Record, 138)
            If month_number = 0 Then TURB_RANGE_CAL_DATE_BOX.Text = "-- --- --"
            If Data(Record, 12) = "-" Then TURB_RANGE_CAL_DATE_BOX.Text = ""
        End If
        ' pH is two digits, a point and two digits, blanked when its first column is "-".
        PH_BOX.Text = Data(Record, 21) + Data(Record, 22) + "." + Data(Record, 23) + Data(Record, 24)
        If Data(Record, 21) = "-" Then PH_BOX.Text = ""

        MV_BOX.Text = Data(Record, 81) + Data(Record, 82) + Data(Record, 83) + Data(Record, 84) + Data(Record, 85) + "." + Data(Record, 86) + " mV"
        ' The raw text above is replaced whenever column 82 is not "-", showing mv(Record) to one
        ' decimal after Convert_MV; the test uses column 82, not the first mV column 81.
        If Not Data(Record, 82) = "-" Then Convert_MV() : MV_BOX.Text = Format(mv(Record), "###0.0") + " mV"
        If Data(Record, 82) = "-" Then MV_BOX.Text = ""

        ORP_BOX.Text = Data(Record, 139) + Data(Record, 140) + Data(Record, 141) + Data(Record, 142) + Data(Record, 143) + "." + Data(Record, 144) + " mV"
        ' Same pattern as mV but with group separators, e.g. 1234.5 shows as "1,234.5 mV" where
        ' the separator is a comma.
        If Not Data(Record, 140) = "-" Then Convert_ORP() : ORP_BOX.Text = Format(orp(Record), "#,##0.0") + " mV"
        If Data(Record, 140) = "-" Then ORP_BOX.Text = ""

        ' ORP calibration date from columns 146 to 151, blanked when the ORP test column 140 is
        ' "-".
        month_number = 0
        If Not Data(Record, 148) = "-" Then month_number = CSng(Data(Record, 148)) * 10 + CSng(Data(Record, 149))
        Century = "-20" : Convert_Month()
        ORP_CAL_BOX.Text = Data(Record, 146) + Data(Record, 147) + "-" + Month + Century + Data(Record, 150) + Data(Record, 151)
        If month_number = 0 Then ORP_CAL_BOX.Text = "-- --- --"
        If Data(Record, 140) = "-" Then ORP_CAL_BOX.Text = ""

        ' The probe version is copied per record so other code can read it without going back to
        ' Data.
        PROBE_VER(Record) = Data(Record, 145)

        ' The cleaning status starts empty and disabled; only a version 9 record with column 15
        ' present enables it below.
        CLEAN_FLAGS(Record) = 0
        CLEAN_STAT_BOX.Text = ""
        CLEAN_STAT_BOX.Enabled = False
        CLEAN_STAT_TITLE.Enabled = False

        ' Displays error flags under turbidity
        CLEAN_FLAGS(Record) = 0
        ' Column 15 doubles as the last turbidity digit; it is read as a cleaning flag only for
        ' version 9.
        If Data(Record, 145) = 9 And Not Data(Record, 15) = "-" Then CLEAN_FLAGS(Record) = Data(Record, 15)

        If Data(Record, 145) = 9 And Not Data(Record, 15) = "-" Then CLEAN_STAT_BOX.Enabled = True
        If Data(Record, 145) = 9 And Not Data(Record, 15) = "-" Then CLEAN_STAT_TITLE.Enabled = True
        ' Flag mapping: 0 is OK, 2 wiper jam, 4 and 6 low battery, and any other value leaves the
        ' box empty. For versions other than 9 the flag stays 0, so " OK" goes into the disabled
        ' box whenever column 15 is present.
        If CLEAN_FLAGS(Record) = 0 And Not Data(Record, 15) = "-" Then CLEAN_STAT_BOX.Text = " OK"

        If CLEAN_FLAGS(Record) = 2 And Not Data(Record, 15) = "-" Then CLEAN_STAT_BOX.Text = " FAIL, WIPER JAM"

        If CLEAN_FLAGS(Record) = 4 And Not Data(Record, 15) = "-" Then CLEAN_STAT_BOX.Text = " FAIL, LOW BATT"

        If CLEAN_FLAGS(Record) = 6 And Not Data(Record, 15) = "-" Then CLEAN_STAT_BOX.Text = " FAIL, LOW BATT"

        ' pH 7 calibration date uses columns 103 to 108, blanked with the pH reading.
        month_number = 0
        If Not Data(Record, 105) = "-" Then month_number = CSng(Data(Record, 105)) * 10 + CSng(Data(Record, 106))
        Century = "-20" : Convert_Month()
        PH7_CAL_BOX.Text = Data(Record, 103) + Data(Record, 104) + "-" + Month + Century + Data(Record, 107) + Data(Record, 108)
        If month_number = 0 Then PH7_CAL_BOX.Text = "-- --- --"
        If Data(Record, 21) = "-" Then PH7_CAL_BOX.Text = ""


        ' pH 4 calibration date uses columns 97 to 102, blanked by the same pH test column 21.
        month_number = 0
        If Not Data(Record, 99) = "-" Then month_number = CSng(Data(Record, 99)) * 10 + CSng(Data(Record, 100))
        Century = "-20" : Convert_Month()
        PH4_CAL_BOX.Text = Data(Record, 97) + Data(Record, 98) + "-" + Month + Century + Data(Record, 101) + Data(Record, 102)
        If month_number = 0 Then PH4_CAL_BOX.Text = "-- --- --"
        If Data(Record, 21) = "-" Then PH4_CAL_BOX.Text = ""

        ' Neither DO box is blanked on "-", so a missing reading shows its dashes with the unit.
        DO_BOX.Text = Data(Record, 50) + Data(Record, 51) + "." + Data(Record, 52) + Data(Record, 53) + " mg/L"
        ' Percent saturation has three digits before the point, unlike the two of mg/L.
        DO_PC_BOX.Text = Data(Record, 45) + Data(Record, 46) + Data(Record, 47) + "." + Data(Record, 48) + " %"

        ' DO zero calibration date uses columns 109 to 114 and DO 100 % uses 115 to 120; both
        ' blank when column 50 is "-".
        month_number = 0
        If Not Data(Record, 111) = "-" Then month_number = CSng(Data(Record, 111)) * 10 + CSng(Data(Record, 112))
        Century = "-20" : Convert_Month()
        DO_ZERO_CAL_BOX.Text = Data(Record, 109) + Data(Record, 110) + "-" + Month + Century + Data(Record, 113) + Data(Record, 114)
        If month_number = 0 Then DO_ZERO_CAL_BOX.Text = "-- --- --"
        If Data(Record, 50) = "-" Then DO_ZERO_CAL_BOX.Text = ""

        month_number = 0
        If Not Data(Record, 117) = "-" Then month_number = CSng(Data(Record, 117)) * 10 + CSng(Data(Record, 118))
        Century = "-20" : Convert_Month()
        DO_CAL_100_BOX.Text = Data(Record, 115) + Data(Record, 116) + "-" + Month + Century + Data(Record, 119) + Data(Record, 120)
        If month_number = 0 Then DO_CAL_100_BOX.Text = "-- --- --"
        If Data(Record, 50) = "-" Then DO_CAL_100_BOX.Text = ""

        ' With column 54 present the raw digits are replaced by ec(Record) after Convert_EC, as a
        ' whole number with group separators, e.g. 12345 gives "12,345 uS/cm".
        EC_BOX.Text = Data(Record, 54) + Data(Record, 55) + Data(Record, 56) + Data(Record, 57) + Data(Record, 58) + Data(Record, 59) + " uS/cm"
        If Not Data(Record, 54) = "-" Then Convert_EC() : EC_BOX.Text = Format(ec(Record), "###,##0") + " uS/cm"
        RES_BOX.Text = Data(Record, 87) + Data(Record, 88) + Data(Record, 89) + Data(Record, 90) + Data(Record, 91) + Data(Record, 92) + " Ohm.cm"
        ' Resistivity shows res(Record) after Convert_RES, but "----" whenever ec(Record), the
        ' value shown in EC_BOX, is zero.
        If Not Data(Record, 87) = "-" Then
            Convert_RES()
            RES_BOX.Text = Format(res(Record), "#####0") + " Ohm.cm"
            If ec(Record) = 0 Then RES_BOX.Text = "----"
        End If

        month_number = 0
        If Not Data(Record, 123) = "-" Then month_number = CSng(Data(Record, 123)) * 10 + CSng(Data(Record, 124))
        Century = "-20" : Convert_Month()
        ' EC calibration date uses columns 121 to 126; its blanking tests column 55 while the EC
        ' reading tests column 54.
        EC_CAL_BOX.Text = Data(Record, 121) + Data(Record, 122) + "-" + Month + Century + Data(Record, 125) + Data(Record, 126)
        If month_number = 0 Then EC_CAL_BOX.Text = "-- --- --"
        If Data(Record, 55) = "-" Then EC_CAL_BOX.Text = ""

        ' Column 95 is the EC reference code: 0 none, 1 for 20 °C, 2 for 25 °C; any other value
        ' keeps the previous note.
        If Data(Record, 95) = "0" Then EC_NOTE_BOX.Text = " None (ABS)"
        If Data(Record, 95) = "1" Then EC_NOTE_BOX.Text = " 20°C"
        If Data(Record, 95) = "2" Then EC_NOTE_BOX.Text = " 25°C"

        TDS_BOX.Text = Data(Record, 60) + Data(Record, 61) + Data(Record, 62) + Data(Record, 63) + Data(Record, 64) + Data(Record, 65) + " mg/L"
        ' TDS follows the EC pattern: raw digits unless column 60 is present, then tds(Record)
        ' after Convert_TDS.
        If Not Data(Record, 60) = "-" Then Convert_TDS() : TDS_BOX.Text = Format(tds(Record), "###,##0") + " mg/L"

        ' Column 96 chooses both the unit and the source columns: "0" reads 66 to 69 as PSU, "1"
        ' reads 70 to 73 as ppt; other values leave SAL_BOX unchanged.
        If Data(Record, 96) = "0" Then SAL_BOX.Text = Data(Record, 66) + Data(Record, 67) + "." + Data(Record, 68) + Data(Record, 69) + " PSU"
        If Data(Record, 96) = "1" Then SAL_BOX.Text = Data(Record, 70) + Data(Record, 71) + "." + Data(Record, 72) + Data(Record, 73) + " ppt"

        ' Two digits, a point and one digit, with the suffix " st".
        SSG_BOX.Text = Data(Record, 74) + Data(Record, 75) + "." + Data(Record, 76) + " st"

        ' For version 9 the turbidity block above was skipped, so this clears text left from the
        ' previous record and unchecks the turbidity checkbox.
        If Data(Record, 145) = 9 Then
            TURB_BOX.Text = ""
            TURB_ZERO_CAL_DATE_BOX.Text = ""
            TURB_RANGE_CAL_DATE_BOX.Text = ""
            TURB_CHECKBOX.Checked = False
            GroupBox2.Enabled = False
        End If

        ' Reset once before the six slots; any slot whose type column is "1" checks it, so it ends
        ' checked if at least one slot is "1".
        Ammonia_Checkbox.Checked = False
        AUX1_OUT.Text = ""
        AUX1_P1.Text = ""
        AUX1_P2.Text = ""
        AUX1_P3.Text = ""
        ' Each slot starts enabled and checked with empty text, and only a type of "0" turns it
        ' off again.
        GroupBox10.Enabled = True
        AUX1_CheckBox.Checked = True

        ' Slot 1 type is column 165; this handler writes AUX1_TYPE only for an empty slot.
        If Data(Record, 165) = "0" Then
            AUX1_TYPE.Text = "Empty"
            GroupBox10.Enabled = False
            AUX1_CheckBox.Checked = False

        End If

        If Data(Record, 165) = "1" Then
            Ammonia_Checkbox.Checked = True

        End If

        ' The empty Then branch makes the Else run for every type other than "0".
        If Data(Record, 165) = "0" Then
        Else
            ' The placeholder stays as output unless Convert_AUX1 replaces it.
            AUX1_OUT.Text = "-----"
            Convert_AUX1()

            ' Each slot holds three dates after its type column: day at +1 and +2, month at +3 and
            ' +4, year at +5 and +6, then the same for the next date at +7 and +13. For slot 1
            ' they are 166 to 171, 172 to 177 and 178 to 183, and none is blanked beyond the
            ' placeholder.
            month_number = 0
            If Not Data(Record, 168) = "-" Then month_number = CSng(Data(Record, 168)) * 10 + CSng(Data(Record, 169))
            Century = "-20" : Convert_Month()
            AUX1_P1.Text = Data(Record, 166) + Data(Record, 167) + "-" + Month + Century + Data(Record, 170) + Data(Record, 171)
            If month_number = 0 Then AUX1_P1.Text = "-- --- --"

            month_number = 0
            If Not Data(Record, 174) = "-" Then month_number = CSng(Data(Record, 174)) * 10 + CSng(Data(Record, 175))
            Century = "-20" : Convert_Month()
            AUX1_P2.Text = Data(Record, 172) + Data(Record, 173) + "-" + Month + Century + Data(Record, 176) + Data(Record, 177)
            If month_number = 0 Then AUX1_P2.Text = "-- --- --"


            month_number = 0
            If Not Data(Record, 180) = "-" Then month_number = CSng(Data(Record, 180)) * 10 + CSng(Data(Record, 181))
            Century = "-20" : Convert_Month()
            AUX1_P3.Text = Data(Record, 178) + Data(Record, 179) + "-" + Month + Century + Data(Record, 182) + Data(Record, 183)
            If month_number = 0 Then AUX1_P3.Text = "-- --- --"

        End If

        ' Slot 2 repeats the layout with its type at 191, 26 columns after slot 1.
        AUX2_OUT.Text = ""
        AUX2_P1.Text = ""
        AUX2_P2.Text = ""
        AUX2_P3.Text = ""
        GroupBox11.Enabled = True
        AUX2_CheckBox.Checked = True

        ' Dates for slot 2 come from 192 to 209.
        If Data(Record, 191) = "0" Then
            AUX2_TYPE.Text = "Empty"
            GroupBox11.Enabled = False
            AUX2_CheckBox.Checked = False

        End If

        If Data(Record, 191) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If

        If Data(Record, 191) = "0" Then
        Else
            AUX2_OUT.Text = "-----"
            Convert_AUX2()

            month_number = 0
            If Not Data(Record, 194) = "-" Then month_number = CSng(Data(Record, 194)) * 10 + CSng(Data(Record, 195))
            Century = "-20" : Convert_Month()
            AUX2_P1.Text = Data(Record, 192) + Data(Record, 193) + "-" + Month + Century + Data(Record, 196) + Data(Record, 197)
            If month_number = 0 Then AUX2_P1.Text = "-- --- --"


            month_number = 0
            If Not Data(Record, 200) = "-" Then month_number = CSng(Data(Record, 200)) * 10 + CSng(Data(Record, 201))
            Century = "-20" : Convert_Month()
            AUX2_P2.Text = Data(Record, 198) + Data(Record, 199) + "-" + Month + Century + Data(Record, 202) + Data(Record, 203)
            If month_number = 0 Then AUX2_P2.Text = "-- --- --"


            month_number = 0
            If Not Data(Record, 206) = "-" Then month_number = CSng(Data(Record, 206)) * 10 + CSng(Data(Record, 207))
            Century = "-20" : Convert_Month()
            AUX2_P3.Text = Data(Record, 204) + Data(Record, 205) + "-" + Month + Century + Data(Record, 208) + Data(Record, 209)
            If month_number = 0 Then AUX2_P3.Text = "-- --- --"

        End If

        ' Slot 3 uses type column 217 and dates in 218 to 235.
        AUX3_OUT.Text = ""
        AUX3_P1.Text = ""
        AUX3_P2.Text = ""
        AUX3_P3.Text = ""
        GroupBox12.Enabled = True
        AUX3_CheckBox.Checked = True

        If Data(Record, 217) = "0" Then
            AUX3_TYPE.Text = "Empty"
            GroupBox12.Enabled = False
            AUX3_CheckBox.Checked = False

        End If

        If Data(Record, 217) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If

        If Data(Record, 217) = "0" Then
        Else
            AUX3_OUT.Text = "-----"
            Convert_AUX3()
            month_number = 0
            If Not Data(Record, 220) = "-" Then month_number = CSng(Data(Record, 220)) * 10 + CSng(Data(Record, 221))
            Century = "-20" : Convert_Month()
            AUX3_P1.Text = Data(Record, 218) + Data(Record, 219) + "-" + Month + Century + Data(Record, 222) + Data(Record, 223)
            If month_number = 0 Then AUX3_P1.Text = "-- --- --"

            month_number = 0
            If Not Data(Record, 226) = "-" Then month_number = CSng(Data(Record, 226)) * 10 + CSng(Data(Record, 227))
            Century = "-20" : Convert_Month()
            AUX3_P2.Text = Data(Record, 224) + Data(Record, 225) + "-" + Month + Century + Data(Record, 228) + Data(Record, 229)
            If month_number = 0 Then AUX3_P2.Text = "-- --- --"


            month_number = 0
            If Not Data(Record, 232) = "-" Then month_number = CSng(Data(Record, 232)) * 10 + CSng(Data(Record, 233))
            Century = "-20" : Convert_Month()
            AUX3_P3.Text = Data(Record, 230) + Data(Record, 231) + "-" + Month + Century + Data(Record, 234) + Data(Record, 235)
            If month_number = 0 Then AUX3_P3.Text = "-- --- --"


        End If

        ' Slot 4 uses type column 243 and dates in 244 to 261.
        AUX4_OUT.Text = ""
        AUX4_P1.Text = ""
        AUX4_P2.Text = ""
        AUX4_P3.Text = ""
        GroupBox13.Enabled = True
        AUX4_CheckBox.Checked = True

        If Data(Record, 243) = "0" Then
            AUX4_TYPE.Text = "Empty"
            GroupBox13.Enabled = False
            AUX4_CheckBox.Checked = False

        End If

        If Data(Record, 243) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If

        If Data(Record, 243) = "0" Then
        Else
            AUX4_OUT.Text = "-----"
            Convert_AUX4()

            month_number = 0
            If Not Data(Record, 246) = "-" Then month_number = CSng(Data(Record, 246)) * 10 + CSng(Data(Record, 247))
            Century = "-20" : Convert_Month()
            AUX4_P1.Text = Data(Record, 244) + Data(Record, 245) + "-" + Month + Century + Data(Record, 248) + Data(Record, 249)
            If month_number = 0 Then AUX4_P1.Text = "-- --- --"


            month_number = 0
            If Not Data(Record, 252) = "-" Then month_number = CSng(Data(Record, 252)) * 10 + CSng(Data(Record, 253))
            Century = "-20" : Convert_Month()
            AUX4_P2.Text = Data(Record, 250) + Data(Record, 251) + "-" + Month + Century + Data(Record, 254) + Data(Record, 255)
            If month_number = 0 Then AUX4_P2.Text = "-- --- --"


            month_number = 0
            If Not Data(Record, 258) = "-" Then month_number = CSng(Data(Record, 258)) * 10 + CSng(Data(Record, 259))
            Century = "-20" : Convert_Month()
            AUX4_P3.Text = Data(Record, 256) + Data(Record, 257) + "-" + Month + Century + Data(Record, 260) + Data(Record, 261)
            If month_number = 0 Then AUX4_P3.Text = "-- --- --"


        End If

        ' Slot 5 uses type column 269 and dates in 270 to 287.
        AUX5_OUT.Text = ""
        AUX5_P1.Text = ""
        AUX5_P2.Text = ""
        AUX5_P3.Text = ""
        GroupBox14.Enabled = True
        AUX5_CheckBox.Checked = True

        If Data(Record, 269) = "0" Then
            AUX5_TYPE.Text = "Empty"
            GroupBox14.Enabled = False
            AUX5_CheckBox.Checked = False

        End If

        If Data(Record, 269) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If

        If Data(Record, 269) = "0" Then
        Else

            AUX5_OUT.Text = "-----"
            Convert_AUX5()

            month_number = 0
            If Not Data(Record, 272) = "-" Then month_number = CSng(Data(Record, 272)) * 10 + CSng(Data(Record, 273))
            Century = "-20" : Convert_Month()
            AUX5_P1.Text = Data(Record, 270) + Data(Record, 271) + "-" + Month + Century + Data(Record, 274) + Data(Record, 275)
            If month_number = 0 Then AUX5_P1.Text = "-- --- --"


            month_number = 0
            If Not Data(Record, 278) = "-" Then month_number = CSng(Data(Record, 278)) * 10 + CSng(Data(Record, 279))
            Century = "-20" : Convert_Month()
            AUX5_P2.Text = Data(Record, 276) + Data(Record, 277) + "-" + Month + Century + Data(Record, 280) + Data(Record, 281)
            If month_number = 0 Then AUX5_P2.Text = "-- --- --"


            month_number = 0
            If Not Data(Record, 284) = "-" Then month_number = CSng(Data(Record, 284)) * 10 + CSng(Data(Record, 285))
            Century = "-20" : Convert_Month()
            AUX5_P3.Text = Data(Record, 282) + Data(Record, 283) + "-" + Month + Century + Data(Record, 286) + Data(Record, 287)
            If month_number = 0 Then AUX5_P3.Text = "-- --- --"


        End If

        ' Slot 6 uses type column 295 and dates in 296 to 313.
        AUX6_OUT.Text = ""
        AUX6_P1.Text = ""
        AUX6_P2.Text = ""
        AUX6_P3.Text = ""
        GroupBox15.Enabled = True
        AUX6_CheckBox.Checked = True

        If Data(Record, 295) = "0" Then
            AUX6_TYPE.Text = "Empty"
            GroupBox15.Enabled = False
            AUX6_CheckBox.Checked = False

        End If

        If Data(Record, 295) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If


        If Data(Record, 295) = "0" Then
        Else
            AUX6_OUT.Text = "-----"
            Convert_AUX6()

            month_number = 0
            If Not Data(Record, 298) = "-" Then month_number = CSng(Data(Record, 298)) * 10 + CSng(Data(Record, 299))
            Century = "-20" : Convert_Month()
            AUX6_P1.Text = Data(Record, 296) + Data(Record, 297) + "-" + Month + Century + Data(Record, 300) + Data(Record, 301)
            If month_number = 0 Then AUX6_P1.Text = "-- --- --"


            month_number = 0
            If Not Data(Record, 304) = "-" Then month_number = CSng(Data(Record, 304)) * 10 + CSng(Data(Record, 305))
            Century = "-20" : Convert_Month()
            AUX6_P2.Text = Data(Record, 302) + Data(Record, 303) + "-" + Month + Century + Data(Record, 306) + Data(Record, 307)
            If month_number = 0 Then AUX6_P2.Text = "-- --- --"

            month_number = 0
            If Not Data(Record, 310) = "-" Then month_number = CSng(Data(Record, 310)) * 10 + CSng(Data(Record, 311))
            Century = "-20" : Convert_Month()
            AUX6_P3.Text = Data(Record, 308) + Data(Record, 309) + "-" + Month + Century + Data(Record, 312) + Data(Record, 313)
            If month_number = 0 Then AUX6_P3.Text = "-- --- --"

        End If

        ' The seventh output has no type check, dates or group toggling; it always gets the
        ' placeholder and then Convert_AUX7.
        AUX7_OUT.Text = "-----"
        Convert_AUX7()


    End Sub

End Class
