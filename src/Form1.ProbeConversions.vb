' Turns one record's fixed-position character fields, held in Data(Record, n), into numeric probe
' readings. Each reading is a run of single-digit fields weighted by place value, with an optional
' sign field just before it and a "-" in the first digit meaning no reading. Every method reads
' the shared Record index and the scratch array digit, so digit values are only meaningful inside
' one call, and Data must be filled for that record before any of them runs. The two auxiliary
' converters also label the sensor from a type code and write text into form controls. They only
' compute a value when field 145 reads as version 9.
Imports System
Imports System.IO.Ports
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads depth as a sign field 152 and four digit fields 153 to 156 in the pattern tens, ones,
    ''' tenths, hundredths; for example "-", "1", "2", "3", "4" gives -(10 + 2 + 0.3 + 0.04) =
    ''' -12.34. Each digit field must hold a numeric string, since CSng throws on anything else.
    ''' </summary>
    Private Sub convert_depth()

        ' Zeroed first so a "-" placeholder in the leading digit leaves depth at 0 rather than a
        ' value from an earlier call.
        depth(Record) = 0
        If (Data(Record, 153) = "-") Then Exit Sub

        digit(1) = CSng(Data(Record, 153))
        digit(2) = CSng(Data(Record, 154))
        digit(3) = CSng(Data(Record, 155))
        digit(4) = CSng(Data(Record, 156))

        digit(1) = digit(1) * 10
        digit(3) = digit(3) * 0.1
        digit(4) = digit(4) * 0.01

        depth(Record) = digit(1) + digit(2) + digit(3) + digit(4)
        ' The sign is applied after summing, so only a literal "-" in field 152 makes the result
        ' negative; any other character there keeps it positive.
        If (Data(Record, 152) = "-") Then depth(Record) = depth(Record) * -1
    End Sub
    ''' <summary>
    ''' Uses the same two-before, two-after decimal layout as depth, but from fields 21 to 24 and
    ''' with no sign field, so pH is never negative; "1","2","3","4" gives 12.34. On a "-"
    ''' placeholder it exits without writing ph(Record).
    ''' </summary>
    Private Sub Convert_PH()

        If (Data(Record, 21) = "-") Then Exit Sub

        digit(1) = CSng(Data(Record, 21))
        digit(2) = CSng(Data(Record, 22))
        digit(3) = CSng(Data(Record, 23))
        digit(4) = CSng(Data(Record, 24))

        digit(1) = digit(1) * 10
        digit(3) = digit(3) * 0.1
        digit(4) = digit(4) * 0.01

        ph(Record) = digit(1) + digit(2) + digit(3) + digit(4)
    End Sub
    ''' <summary>
    ''' Millivolts use five digit fields 82 to 86 weighted from thousands down to tenths, with the
    ''' sign in field 81; "1","2","3","4","5" gives 1234.5. digit(4) is the ones place, so it is
    ''' left unscaled.
    ''' </summary>
    Private Sub Convert_MV()
        If (Data(Record, 82) = "-") Then Exit Sub


        digit(1) = CSng(Data(Record, 82))
        digit(2) = CSng(Data(Record, 83))
        digit(3) = CSng(Data(Record, 84))
        digit(4) = CSng(Data(Record, 85))
        digit(5) = CSng(Data(Record, 86))

        digit(1) = digit(1) * 1000
        digit(2) = digit(2) * 100
        digit(3) = digit(3) * 10
        digit(5) = digit(5) * 0.1

        mv(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5)
        If (Data(Record, 81) = "-") Then mv(Record) = mv(Record) * -1

    End Sub

    ''' <summary>
    ''' Same five-digit, one-decimal layout as Convert_MV, read from fields 140 to 144 with the sign
    ''' in 139. An empty leading field is also treated as no reading, and either exit leaves
    ''' orp(Record) untouched.
    ''' </summary>
    Private Sub Convert_ORP()

        If (Data(Record, 140) = "-") Then Exit Sub
        If (Data(Record, 140) = "") Then Exit Sub

        digit(1) = CSng(Data(Record, 140))
        digit(2) = CSng(Data(Record, 141))
        digit(3) = CSng(Data(Record, 142))
        digit(4) = CSng(Data(Record, 143))
        digit(5) = CSng(Data(Record, 144))

        digit(1) = digit(1) * 1000
        digit(2) = digit(2) * 100
        digit(3) = digit(3) * 10
        digit(5) = digit(5) * 0.1

        orp(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5)
        If (Data(Record, 139) = "-") Then orp(Record) = orp(Record) * -1

    End Sub


    ''' <summary>
    ''' Labels the first auxiliary sensor and, for version 9 probes, computes its reading. Field 165
    ''' holds the sensor type code, and fields 158 to 163 hold a six-digit integer that is scaled by
    ''' the code in field 164.
    ''' </summary>
    Private Sub Convert_AUX1()


        ' Outputs are reset before any exit, so a record with an unknown type code or another
        ' probe version shows "-----" and blank labels instead of earlier values. AUX1_TYPE_SHORT
        ' and AUX1_UNITS_SHORT are not reset here and keep their last matched values.
        PROBE_VER(Record) = Data(Record, 145)
        AUX1(Record) = 0
        AUX1_OUT.Text = "-----"
        AUX1_TYPE.Text = ""
        AUX1_TYP(Record) = ""
        AUX1_UNITS(Record) = ""

        ' Each code matches at most one line; a code outside this set leaves the type text and
        ' units empty.
        If (Data(Record, 165) = "1") Then AUX1_TYPE.Text = "Ammonium" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = "NH4" : AUX1_UNITS_SHORT = "mg/L"
        If (Data(Record, 165) = "2") Then AUX1_TYPE.Text = "Chloride" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = "Cl" : AUX1_UNITS_SHORT = "mg/L"
        If (Data(Record, 165) = "3") Then AUX1_TYPE.Text = "Fluoride" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = " F" : AUX1_UNITS_SHORT = "mg/L"
        If (Data(Record, 165) = "4") Then AUX1_TYPE.Text = "Nitrate" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = "NO3" : AUX1_UNITS_SHORT = "mg/L"
        If (Data(Record, 165) = "5") Then AUX1_TYPE.Text = "Calcium" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = "Ca2" : AUX1_UNITS_SHORT = "mg/L"
        If (Data(Record, 165) = "@") Then AUX1_TYPE.Text = "Turbidity" : AUX1_UNITS(Record) = "NTU" : AUX1_TYPE_SHORT = "TURB" : AUX1_UNITS_SHORT = "NTU"
        If (Data(Record, 165) = "A") Then AUX1_TYPE.Text = "Chlorophyll" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "Cphl" : AUX1_UNITS_SHORT = "ug/L"
        If (Data(Record, 165) = "B") Then AUX1_TYPE.Text = "BGA-PC" : AUX1_UNITS(Record) = "Cells/mL" : AUX1_TYPE_SHORT = "BGA-PC" : AUX1_UNITS_SHORT = "C/mL"
        If (Data(Record, 165) = "C") Then AUX1_TYPE.Text = "BGA-PE" : AUX1_UNITS(Record) = "Cells/mL" : AUX1_TYPE_SHORT = "BGA-PE" : AUX1_UNITS_SHORT = "C/mL"
        If (Data(Record, 165) = "D") Then AUX1_TYPE.Text = "Rhodamine Wt" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "Rhod" : AUX1_UNITS_SHORT = "ug/L"
        If (Data(Record, 165) = "E") Then AUX1_TYPE.Text = "Fluorescein" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "Fcein" : AUX1_UNITS_SHORT = "ug/L"
        If (Data(Record, 165) = "F") Then AUX1_TYPE.Text = "Refined Oil" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "OIL" : AUX1_UNITS_SHORT = "ug/L"
        If (Data(Record, 165) = "G") Then AUX1_TYPE.Text = "CDOM" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "CDOM" : AUX1_UNITS_SHORT = "ug/L"

        ' CDbl needs field 145 to parse as a number. Any version other than 9 stops after the
        ' labels are set, leaving AUX1 at 0.
        If (CDbl(PROBE_VER(Record)) <> 9) Then Exit Sub
        AUX1_TYP(Record) = AUX1_TYPE.Text & " (" & AUX1_UNITS(Record) & ")"


        ' Field 164 is the decimal-place code, and "3" means no value. These early exits leave
        ' AUX1_OUT at "-----" and GroupBox10 as it was.
        If (Data(Record, 163) = "") Then Exit Sub

        If (Data(Record, 164) = "3") Then Exit Sub

        ' The group box is enabled only when a value is actually decoded; nothing in this method
        ' disables it again.
        GroupBox10.Enabled = True
        digit(1) = CSng(Data(Record, 158))
        digit(2) = CSng(Data(Record, 159))
        digit(3) = CSng(Data(Record, 160))
        digit(4) = CSng(Data(Record, 161))
        digit(5) = CSng(Data(Record, 162))
        digit(6) = CSng(Data(Record, 163))

        ' Weights run from hundred thousands down to ones, so the six digits
        ' "0","1","2","3","4","5" give 12,345 before the decimal code is applied.
        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10

        AUX1(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)
        AUX1_OUT.Text = Format(AUX1(Record), "###,##0") & " " & AUX1_UNITS(Record)

        ' Decimal code "1" divides by 10 and "2" by 100, replacing the whole-number text with one
        ' or two decimals. With 12,345 and code "2", the display is "123.45" followed by the
        ' units; other codes keep the whole number.
        If (Data(Record, 164) = "1") Then AUX1(Record) = AUX1(Record) / 10 : AUX1_OUT.Text = Format(AUX1(Record), "###,##0.0") & " " & AUX1_UNITS(Record)
        If (Data(Record, 164) = "2") Then AUX1(Record) = AUX1(Record) / 100 : AUX1_OUT.Text = Format(AUX1(Record), "###,##0.00") & " " & AUX1_UNITS(Record)

    End Sub

    ''' <summary>
    ''' Mirrors Convert_AUX1 for the second auxiliary sensor: type code in field 191, six digits in
    ''' 184 to 189, decimal code in 190, with output to AUX2_OUT and GroupBox11.
    ''' </summary>
    Private Sub Convert_AUX2()

        PROBE_VER(Record) = Data(Record, 145)
        AUX2(Record) = 0
        AUX2_OUT.Text = "-----"
        AUX2_TYPE.Text = ""
        AUX2_UNITS(Record) = ""
        AUX2_TYP(Record) = ""


        If (Data(Record, 191) = "1") Then AUX2_TYPE.Text = "Ammonium" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = "NH4" : AUX2_UNITS_SHORT = "mg/L"
        If (Data(Record, 191) = "2") Then AUX2_TYPE.Text = "Chloride" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = "Cl" : AUX2_UNITS_SHORT = "mg/L"
        If (Data(Record, 191) = "3") Then AUX2_TYPE.Text = "Fluoride" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = " F" : AUX2_UNITS_SHORT = "mg/L"
        If (Data(Record, 191) = "4") Then AUX2_TYPE.Text = "Nitrate" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = "NO3" : AUX2_UNITS_SHORT = "mg/L"
        If (Data(Record, 191) = "5") Then AUX2_TYPE.Text = "Calcium" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = "Ca2" : AUX2_UNITS_SHORT = "mg/L"
        If (Data(Record, 191) = "@") Then AUX2_TYPE.Text = "Turbidity" : AUX2_UNITS(Record) = "NTU" : AUX2_TYPE_SHORT = "TURB" : AUX2_UNITS_SHORT = "NTU"
        If (Data(Record, 191) = "A") Then AUX2_TYPE.Text = "Chlorophyll" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "Cphl" : AUX2_UNITS_SHORT = "ug/L"
        If (Data(Record, 191) = "B") Then AUX2_TYPE.Text = "BGA-PC" : AUX2_UNITS(Record) = "Cells/mL" : AUX2_TYPE_SHORT = "BGA-PC" : AUX2_UNITS_SHORT = "C/mL"
        If (Data(Record, 191) = "C") Then AUX2_TYPE.Text = "BGA-PE" : AUX2_UNITS(Record) = "Cells/mL" : AUX2_TYPE_SHORT = "BGA-PE" : AUX2_UNITS_SHORT = "C/mL"
        If (Data(Record, 191) = "D") Then AUX2_TYPE.Text = "Rhodamine Wt" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "Rhod" : AUX2_UNITS_SHORT = "ug/L"
        If (Data(Record, 191) = "E") Then AUX2_TYPE.Text = "Fluorescein" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "Fcein" : AUX2_UNITS_SHORT = "ug/L"
        If (Data(Record, 191) = "F") Then AUX2_TYPE.Text = "Refined Oil" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "OIL" : AUX2_UNITS_SHORT = "ug/L"
        If (Data(Record, 191) = "G") Then AUX2_TYPE.Text = "CDOM" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "CDOM" : AUX2_UNITS_SHORT = "ug/L"

        ' As in Convert_AUX1, only version 9 goes on to build the combined type-and-units label
        ' and the value.
        If (CDbl(PROBE_VER(Record)) <> 9) Then Exit Sub

        AUX2_TYP(Record) = AUX2_TYPE.Text & " (" & AUX2_UNITS(Record) & ")"

        ' An empty last digit or decimal code "3" ends here with AUX2_OUT still showing "-----"
        ' and GroupBox11 unchanged.
        If (Data(Record, 189) = "") Then Exit Sub
        If (Data(Record, 190) = "3") Then Exit Sub

        GroupBox11.Enabled = True
        digit(1) = CSng(Data(Record, 184))
        digit(2) = CSng(Data(Record, 185))
        digit(3) = CSng(Data(Record, 186))
        digit(4) = CSng(Data(Record, 187))
        digit(5) = CSng(Data(Record, 188))
        digit(6) = CSng(Data(Record, 189))

        digit(1) = digit(1) * 100000
        digit(2) = digit(2) * 10000
        digit(3) = digit(3) * 1000
        digit(4) = digit(4) * 100
        digit(5) = digit(5) * 10

        AUX2(Record) = digit(1) + digit(2) + digit(3) + digit(4) + digit(5) + digit(6)
        AUX2_OUT.Text = Format(AUX2(Record), "###,##0") & " " & AUX2_UNITS(Record)

        ' Same scaling as the first sensor; for example 1,234 with code "1" becomes 123.4 shown
        ' with one decimal.
        If (Data(Record, 190) = "1") Then AUX2(Record) = AUX2(Record) / 10 : AUX2_OUT.Text = Format(AUX2(Record), "###,##0.0") & " " & AUX2_UNITS(Record)
        If (Data(Record, 190) = "2") Then AUX2(Record) = AUX2(Record) / 100 : AUX2_OUT.Text = Format(AUX2(Record), "###,##0.00") & " " & AUX2_UNITS(Record)

    End Sub

End Class
