' Decodes three auxiliary sensor channels of the current record into a sensor name, a unit and a
' scaled numeric reading, with one routine per channel. Each routine reads row Record of the
' shared Data table, resets its channel's arrays and form controls, and picks the name and units
' from a type code. Only when the probe version field equals 9 does it build a six-digit value and
' apply a decimal-position code. All three share the digit array as scratch space, so Record must
' be set and Data filled before any of them runs.
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads columns 210 to 217 of the current record: 210 to 215 hold the six digits, 216 the
    ''' decimal-position code and 217 the sensor type code.
    ''' </summary>
    Private Sub Convert_AUX3()
        ' The probe version is kept per record and tested against 9 further down, before any
        ' digits are read.
        PROBE_VER(Record) = Data(Record, 145)
        ' Resetting first means an unknown type code or an early exit shows "-----" and blank text
        ' instead of the previous record's values. AUX3_TYPE_SHORT and AUX3_UNITS_SHORT are not
        ' reset here, so they keep their last values when no code below matches.
        AUX3(Record) = 0
        AUX3_OUT.Text = "-----"
        AUX3_TYPE.Text = ""
        AUX3_UNITS(Record) = ""
        AUX3_TYP(Record) = ""
        ' Each If tests the same field on its own. The codes are distinct, so at most one branch
        ' matches, and any other code leaves the blank type and units set above.
        If Data(Record, 217) = "1" Then
            AUX3_TYPE.Text = "Ammonium"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = "NH4"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 217) = "2" Then
            AUX3_TYPE.Text = "Chloride"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = "Cl"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 217) = "3" Then
            AUX3_TYPE.Text = "Fluoride"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = " F"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 217) = "4" Then
            AUX3_TYPE.Text = "Nitrate"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = "NO3"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 217) = "5" Then
            AUX3_TYPE.Text = "Calcium"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = "Ca2"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        ' The type codes are "1" to "5", "@" and "A" to "G". Turbidity is the only one measured in
        ' NTU, and the BGA types use a shortened unit label.
        If Data(Record, 217) = "@" Then
            AUX3_TYPE.Text = "Turbidity"
            AUX3_UNITS(Record) = "NTU"
            AUX3_TYPE_SHORT = "TURB"
            AUX3_UNITS_SHORT = "NTU"
        End If
        If Data(Record, 217) = "A" Then
            AUX3_TYPE.Text = "Chlorophyll"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "Cphl"
            AUX3_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 217) = "B" Then
            AUX3_TYPE.Text = "BGA-PC"
            AUX3_UNITS(Record) = "Cells/mL"
            AUX3_TYPE_SHORT = "BGA-PC"
            AUX3_UNITS_SHORT = "C/mL"
        End If
        If Data(Record, 217) = "C" Then
            AUX3_TYPE.Text = "BGA-PE"
            AUX3_UNITS(Record) = "Cells/mL"
            AUX3_TYPE_SHORT = "BGA-PE"
            AUX3_UNITS_SHORT = "C/mL"
        End If
        If Data(Record, 217) = "D" Then
            AUX3_TYPE.Text = "Rhodamine Wt"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "Rhod"
            AUX3_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 217) = "E" Then
            AUX3_TYPE.Text = "Fluorescein"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "Fcein"
            AUX3_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 217) = "F" Then
            AUX3_TYPE.Text = "Refined Oil"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "OIL"
            AUX3_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 217) = "G" Then
            AUX3_TYPE.Text = "CDOM"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "CDOM"
            AUX3_UNITS_SHORT = "ug/L"
        End If
        ' Three guards decide whether a reading is shown: the probe version must be 9, the last
        ' digit field must not be empty, and decimal code "3" suppresses the value. On any exit
        ' the type label set above stays visible, while the reading stays 0 and "-----".
        If PROBE_VER(Record) <> 9 Then Exit Sub
        If Data(Record, 215) = "" Then Exit Sub
        If Data(Record, 216) = "3" Then Exit Sub
        ' The group box is only ever enabled here, never disabled, so it keeps whatever state it
        ' had before when a guard exits.
        GroupBox12.Enabled = True
        ' For example, type code "@" gives the combined label "Turbidity (NTU)".
        AUX3_TYP(Record) = AUX3_TYPE.Text + " (" + AUX3_UNITS(Record) + ")"

        ' Each field must convert to a number, and CSng raises an error on text that does not. digit
        ' needs at least seven elements, since indexes 1 to 6 are used.
        digit(1) = CSng(Data(Record, 210))
        digit(2) = CSng(Data(Record, 211))
        digit(3) = CSng(Data(Record, 212))
        digit(4) = CSng(Data(Record, 213))
        digit(5) = CSng(Data(Record, 214))
        digit(6) = CSng(Data(Record, 215))

        ' Each digit is weighted by its position. Digits 0,1,2,3,4,5 give 0 + 10000 + 2000 + 300 +
        ' 40 + 5 = 12345.
        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10

        AUX3(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)
        ' The integer form is written first and is overwritten below when a decimal code applies.
        ' With the usual group separator, 12345 shows as "12,345 NTU".
        AUX3_OUT.Text = Format(AUX3(Record), "###,##0") + " " + AUX3_UNITS(Record)

        ' Code "1" moves the decimal one place, so 12345 becomes 1234.5, shown as "1,234.5". Code
        ' "2" moves it two places, giving 123.45. Any other code except "3", which already exited,
        ' keeps the whole-number reading.
        If Data(Record, 216) = "1" Then
            AUX3(Record) = AUX3(Record) / 10
            AUX3_OUT.Text = Format(AUX3(Record), "###,##0.0") + " " + AUX3_UNITS(Record)
        End If
        If Data(Record, 216) = "2" Then
            AUX3(Record) = AUX3(Record) / 100
            AUX3_OUT.Text = Format(AUX3(Record), "###,##0.00") + " " + AUX3_UNITS(Record)
        End If
    End Sub
    ''' <summary>
    ''' Applies the same decoding as Convert_AUX3 to columns 236 to 243: digits in 236 to 241, the
    ''' decimal code in 242 and the type code in 243. The results go to the AUX4 arrays and
    ''' controls.
    ''' </summary>
    Private Sub Convert_AUX4()
        PROBE_VER(Record) = Data(Record, 145)
        AUX4(Record) = 0
        AUX4_OUT.Text = "-----"
        AUX4_TYPE.Text = ""
        AUX4_UNITS(Record) = ""
        AUX4_TYP(Record) = ""
        ' As in the other channels, an unmatched type code leaves the blank name and units, and
        ' the short fields keep their previous values.
        If Data(Record, 243) = "1" Then
            AUX4_TYPE.Text = "Ammonium"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = "NH4"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "2" Then
            AUX4_TYPE.Text = "Chloride"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = "Cl"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "3" Then
            AUX4_TYPE.Text = "Fluoride"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = " F"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "4" Then
            AUX4_TYPE.Text = "Nitrate"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = "NO3"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "5" Then
            AUX4_TYPE.Text = "Calcium"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = "Ca2"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "@" Then
            AUX4_TYPE.Text = "Turbidity"
            AUX4_UNITS(Record) = "NTU"
            AUX4_TYPE_SHORT = "TURB"
            AUX4_UNITS_SHORT = "NTU"
        End If
        If Data(Record, 243) = "A" Then
            AUX4_TYPE.Text = "Chlorophyll"
            AUX4_UNITS(Record) = "ug/L"
            ' The short chlorophyll label here is "Cphyl", while the other two channels use
            ' "Cphl".
            AUX4_TYPE_SHORT = "Cphyl"
            AUX4_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 243) = "B" Then
            AUX4_TYPE.Text = "BGA-PC"
            AUX4_UNITS(Record) = "Cells/mL"
            AUX4_TYPE_SHORT = "BGA-PC"
            AUX4_UNITS_SHORT = "C/mL"
        End If
        If Data(Record, 243) = "C" Then
            AUX4_TYPE.Text = "BGA-PE"
            AUX4_UNITS(Record) = "Cells/mL"
            AUX4_TYPE_SHORT = "BGA-PE"
            AUX4_UNITS_SHORT = "C/mL"
        End If
        If Data(Record, 243) = "D" Then
            AUX4_TYPE.Text = "Rhodamine Wt"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "Rhod"
            AUX4_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 243) = "E" Then
            AUX4_TYPE.Text = "Fluorescein"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "Fcein"
            AUX4_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 243) = "F" Then
            AUX4_TYPE.Text = "Refined Oil"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "OIL"
            AUX4_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 243) = "G" Then
            AUX4_TYPE.Text = "CDOM"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "CDOM"
            AUX4_UNITS_SHORT = "ug/L"
        End If
        ' Same three guards as the other channels: version 9, a non-empty last digit field at 241,
        ' and decimal code "3" at 242 ending the routine before any reading is shown.
        If PROBE_VER(Record) <> 9 Then Exit Sub
        If Data(Record, 241) = "" Then Exit Sub
        If Data(Record, 242) = "3" Then Exit Sub
        ' GroupBox13 becomes enabled only once a reading is about to be shown, and nothing here
        ' turns it back off.
        GroupBox13.Enabled = True
        AUX4_TYP(Record) = AUX4_TYPE.Text + " (" + AUX4_UNITS(Record) + ")"

        ' Reuses the shared digit array. Its contents are only valid until the next conversion
        ' routine runs.
        digit(1) = CSng(Data(Record, 236))
        digit(2) = CSng(Data(Record, 237))
        digit(3) = CSng(Data(Record, 238))
        digit(4) = CSng(Data(Record, 239))
        digit(5) = CSng(Data(Record, 240))
        digit(6) = CSng(Data(Record, 241))

        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10

        ' The weighted sum gives a value from 0 to 999999 when each field holds a single digit.
        AUX4(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)
        AUX4_OUT.Text = Format(AUX4(Record), "###,##0") + " " + AUX4_UNITS(Record)

        ' The value shown first in integer form is overwritten here with one or two decimal places
        ' when code "1" or "2" is present.
        If Data(Record, 242) = "1" Then
            AUX4(Record) = AUX4(Record) / 10
            AUX4_OUT.Text = Format(AUX4(Record), "###,##0.0") + " " + AUX4_UNITS(Record)
        End If
        If Data(Record, 242) = "2" Then
            AUX4(Record) = AUX4(Record) / 100
            AUX4_OUT.Text = Format(AUX4(Record), "###,##0.00") + " " + AUX4_UNITS(Record)
        End If
    End Sub
    ''' <summary>
    ''' Applies the same decoding to columns 262 to 269: digits in 262 to 267, the decimal code in
    ''' 268 and the type code in 269. The results go to the AUX5 arrays and controls.
    ''' </summary>
    Private Sub Convert_AUX5()
        PROBE_VER(Record) = Data(Record, 145)
        AUX5(Record) = 0
        AUX5_OUT.Text = "-----"
        AUX5_TYPE.Text = ""
        AUX5_UNITS(Record) = ""
        AUX5_TYP(Record) = ""
        ' Type selection happens before the version check, so the sensor name appears even for
        ' records whose probe version is not 9.
        If Data(Record, 269) = "1" Then
            AUX5_TYPE.Text = "Ammonium"
            AUX5_UNITS(Record) = "mg/L"
            AUX5_TYPE_SHORT = "NH4"
            AUX5_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 269) = "2" Then
            AUX5_TYPE.Text = "Chloride"
            AUX5_UNITS(Record) = "mg/L"
            AUX5_TYPE_SHORT = "Cl"
            AUX5_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 269) = "3" Then
            AUX5_TYPE.Text = "Fluoride"
            AUX5_UNITS(Record) = "mg/L"
            AUX5_TYPE_SHORT = " F"
            AUX5_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 269) = "4" Then
            AUX5_TYPE.Text = "Nitrate"
            AUX5_UNITS(Record) = "mg/L"
            AUX5_TYPE_SHORT = "NO3"
            AUX5_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 269) = "5" Then
            AUX5_TYPE.Text = "Calcium"
            AUX5_UNITS(Record) = "mg/L"
            AUX5_TYPE_SHORT = "Ca2"
            AUX5_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 269) = "@" Then
            AUX5_TYPE.Text = "Turbidity"
            AUX5_UNITS(Record) = "NTU"
            AUX5_TYPE_SHORT = "TURB"
            AUX5_UNITS_SHORT = "NTU"
        End If
        If Data(Record, 269) = "A" Then
            AUX5_TYPE.Text = "Chlorophyll"
            AUX5_UNITS(Record) = "ug/L"
            AUX5_TYPE_SHORT = "Cphl"
            AUX5_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 269) = "B" Then
            AUX5_TYPE.Text = "BGA-PC"
            AUX5_UNITS(Record) = "Cells/mL"
            AUX5_TYPE_SHORT = "BGA-PC"
            AUX5_UNITS_SHORT = "C/mL"
        End If
        If Data(Record, 269) = "C" Then
            AUX5_TYPE.Text = "BGA-PE"
            AUX5_UNITS(Record) = "Cells/mL"
            AUX5_TYPE_SHORT = "BGA-PE"
            AUX5_UNITS_SHORT = "C/mL"
        End If
        If Data(Record, 269) = "D" Then
            AUX5_TYPE.Text = "Rhodamine Wt"
            AUX5_UNITS(Record) = "ug/L"
            AUX5_TYPE_SHORT = "Rhod"
            AUX5_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 269) = "E" Then
            AUX5_TYPE.Text = "Fluorescein"
            AUX5_UNITS(Record) = "ug/L"
            AUX5_TYPE_SHORT = "Fcein"
            AUX5_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 269) = "F" Then
            AUX5_TYPE.Text = "Refined Oil"
            AUX5_UNITS(Record) = "ug/L"
            AUX5_TYPE_SHORT = "OIL"
            AUX5_UNITS_SHORT = "ug/L"
        End If
        If Data(Record, 269) = "G" Then
            AUX5_TYPE.Text = "CDOM"
            AUX5_UNITS(Record) = "ug/L"
            AUX5_TYPE_SHORT = "CDOM"
            AUX5_UNITS_SHORT = "ug/L"
        End If
        ' The empty-field guard looks only at column 267, the last digit. A blank in any of the
        ' earlier digit fields 262 to 266 still reaches CSng.
        If PROBE_VER(Record) <> 9 Then Exit Sub
        If Data(Record, 267) = "" Then Exit Sub
        If Data(Record, 268) = "3" Then Exit Sub
        ' The panel for this channel is GroupBox14. It is enabled here and never disabled in this
        ' routine.
        GroupBox14.Enabled = True
        AUX5_TYP(Record) = AUX5_TYPE.Text + " (" + AUX5_UNITS(Record) + ")"

        ' Digit fields 262 to 267 are weighted from 100000 down to 1, most significant first.
        digit(1) = CSng(Data(Record, 262))
        digit(2) = CSng(Data(Record, 263))
        digit(3) = CSng(Data(Record, 264))
        digit(4) = CSng(Data(Record, 265))
        digit(5) = CSng(Data(Record, 266))
        digit(6) = CSng(Data(Record, 267))

        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10

        ' Because digit is Single-typed scratch, the sum and the divisions below are computed in
        ' single precision before being stored in AUX5.
        AUX5(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)
        AUX5_OUT.Text = Format(AUX5(Record), "###,##0") + " " + AUX5_UNITS(Record)

        ' Decimal code "1" divides by 10 and shows one decimal place. For example, digits
        ' 0,0,0,4,5,6 give 456, shown as "45.6".
        If Data(Record, 268) = "1" Then
            AUX5(Record) = AUX5(Record) / 10
            AUX5_OUT.Text = Format(AUX5(Record), "###,##0.0") + " " + AUX5_UNITS(Record)
        End If

        ' Decimal code "2" divides by 100 and shows two decimal places. The same digits give 4.56,
        ' shown as "4.56" followed by the units.
        If Data(Record, 268) = "2" Then
            AUX5(Record) = AUX5(Record) / 100
            AUX5_OUT.Text = Format(AUX5(Record), "###,##0.00") + " " + AUX5_UNITS(Record)
        End If
    End Sub
End Class
