''' <summary>
''' Checks how the form displays one uploaded record once it is selected in CheckedListBox1. Each
''' test uploads the sample through UploadTests.Upload with the logger running, picks an index, and
''' compares the text of the reading, calibration-date and AUX boxes. Together the tests pin the
''' display rules: units and thousands separators are added, plus signs are dropped, a missing
''' reading shows as an empty box or a dash pattern, and the probe type of the record decides which
''' panels are enabled.
''' </summary>
Public Class RecordViewTests

    <Fact>
    Public Sub SelectingARecordShowsItsReadingsAndCalibrationDates()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            form.CheckedListBox1.SelectedIndex = 0

            ' EC, RES and TDS lose their leading zeros and gain separators, so 012345 becomes
            ' 12,345. The mV readings lose their plus sign, while pH, DO and SAL keep their digits
            ' as logged.
            Assert.Equal({"23.4°C", "1013 mb", "1.50 m", "07.25", "32.5 mV", "215.0 mV", "098.5 %", "08.50 mg/L",
                          "12,345 uS/cm", "81 Ohm.cm", " 25°C", "8,024 mg/L", "07.12 PSU", "24.8 st", " OK"},
                         {form.TEMP_BOX.Text, form.BARO_BOX.Text, form.DEPTH_BOX.Text, form.PH_BOX.Text, form.MV_BOX.Text,
                          form.ORP_BOX.Text, form.DO_PC_BOX.Text, form.DO_BOX.Text, form.EC_BOX.Text, form.RES_BOX.Text,
                          form.EC_NOTE_BOX.Text, form.TDS_BOX.Text, form.SAL_BOX.Text, form.SSG_BOX.Text, form.CLEAN_STAT_BOX.Text})
            Assert.Equal({"01-Sep-2026", "01-Sep-2026", "05-Sep-2026", "02-Sep-2026", "02-Sep-2026", "03-Sep-2026", "07-Sep-2026"},
                         {form.PH7_CAL_BOX.Text, form.PH4_CAL_BOX.Text, form.ORP_CAL_BOX.Text, form.DO_ZERO_CAL_BOX.Text,
                          form.DO_CAL_100_BOX.Text, form.EC_CAL_BOX.Text, form.AUX1_P1.Text})
            ' AUX7 holds the 4.56 that the Excel export puts in its NH3 column, beside Ammonium
            ' 12.34 on AUX1.
            Assert.Equal({"Ammonium", "12.34 mg/L", "Empty", "4.56 mg/L"}, {form.AUX1_TYPE.Text, form.AUX1_OUT.Text, form.AUX2_TYPE.Text, form.AUX7_OUT.Text})
            Assert.True(form.Ammonia_Checkbox.Checked)
            ' Probe version 9 carries cleaning flags where the turbidity digit was.
            Assert.False(form.GroupBox2.Enabled)
            Assert.Equal("", form.TURB_BOX.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReadingsKeepTheirSignsDecimalCodesAndUnits()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)

            form.CheckedListBox1.SelectedIndex = 1
            ' A minus sign is kept where a plus sign would be dropped.
            Assert.Equal({"-102.3 mV", "-87.5 mV", "-0.25 m", "56.7 mg/L", "118.00 mg/L", " FAIL, WIPER JAM"},
                         {form.MV_BOX.Text, form.ORP_BOX.Text, form.DEPTH_BOX.Text, form.AUX1_OUT.Text, form.AUX7_OUT.Text, form.CLEAN_STAT_BOX.Text})

            form.CheckedListBox1.SelectedIndex = 2
            ' An ORP reading above 999 gets a separator, and AUX1 shows 125 with no decimals, as
            ' logged.
            Assert.Equal({"1,034.2 mV", "125 mg/L", " FAIL, LOW BATT"}, {form.ORP_BOX.Text, form.AUX1_OUT.Text, form.CLEAN_STAT_BOX.Text})

            ' An older probe: turbidity and its dates show, the AUX channels are empty.
            form.CheckedListBox1.SelectedIndex = 3
            ' The inHg and ppt units come from this record, where 0001 showed mb and PSU.
            Assert.Equal({"45.6 NTU", "04-Sep-2026", "29.92 inHg", "35.98 ppt", " None (ABS)", "Empty", "-----"},
                         {form.TURB_BOX.Text, form.TURB_ZERO_CAL_DATE_BOX.Text, form.BARO_BOX.Text, form.SAL_BOX.Text,
                          form.EC_NOTE_BOX.Text, form.AUX1_TYPE.Text, form.AUX7_OUT.Text})
            Assert.True(form.GroupBox2.Enabled)
            Assert.False(form.CLEAN_STAT_BOX.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ADashMarksNoReading()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)

            form.CheckedListBox1.SelectedIndex = 2
            ' DO with no reading shows a dash pattern with its unit, and its calibration dates are
            ' blank.
            Assert.Equal({"--.-- mg/L", "", ""}, {form.DO_BOX.Text, form.DO_ZERO_CAL_BOX.Text, form.DO_CAL_100_BOX.Text})

            form.CheckedListBox1.SelectedIndex = 4
            ' Record 0005 has almost nothing: its boxes are empty, and AUX7 shows the five-dash
            ' mark.
            Assert.Equal({"", "", "", "", "", "", "", "-----"},
                         {form.DEPTH_BOX.Text, form.PH_BOX.Text, form.MV_BOX.Text, form.ORP_BOX.Text, form.PH7_CAL_BOX.Text,
                          form.ORP_CAL_BOX.Text, form.EC_CAL_BOX.Text, form.AUX7_OUT.Text})
            ' A record with no temperature starts unticked.
            Assert.False(form.CheckedListBox1.GetItemChecked(4))
            Assert.True(form.CheckedListBox1.GetItemChecked(3))
        End Using
    End Sub

End Class
