Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports the ticked records as tab-delimited text in a file named .xls, which Excel can open.
    ''' Print_Excel_Data does the writing to file number 1, and this handler opens and closes that
    ''' file around it.
    ''' </summary>
    Private Sub SAVE_EXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_EXCEL.Click


        'EXPORT DATA IN EXCEL READABLE FORMAT---------------------------------
        If Maxrecord < 0 Then Exit Sub
        ' Together with the check above, an empty record list or no current record (Record below
        ' zero) ends the export before any dialog opens.
        If Maxrecord = 0 Then Exit Sub
        If Record < 0 Then Exit Sub
        ' Until the switch to Resume Next, a failure in the dialog or in FileOpen jumps straight
        ' to the handler.
        On Error GoTo error_handler
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "Export Data in Tab Delimited Text Format for import into Excel"
        SaveFileDialog1.Filter = "XLS Files (*.xls)|*.xls"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = "xls"
        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.ShowDialog()
        ' Cancelling leaves the name that was cleared above, so clearing it first is what lets
        ' this test detect a cancel.
        If SaveFileDialog1.FileName = "" Then Exit Sub
        Filename = SaveFileDialog1.FileName
        ' Output mode creates the file or empties an existing one. Print_Excel_Data writes to the
        ' fixed file number 1, so that number must be open before the call.
        FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)
        ' Repaints the area the dialog covered before the slow write begins.
        Me.Refresh()
        ' From here on, a failed write or conversion is skipped, and the check after FileClose sends
        ' it to the handler below, which also reports failures in the dialog or FileOpen.
        On Error Resume Next
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Call Print_Excel_Data()
        FileClose(1)
        If Err.Number <> 0 Then GoTo error_handler
        ' Leaving here on success keeps the handler's beep and error dialog from running.
        Me.Cursor = System.Windows.Forms.Cursors.Arrow : Exit Sub
error_handler:
        On Error Resume Next
        ' A close whose write failed leaves file number 1 in use; this releases it.
        FileClose(1)
        ' Puts the normal cursor back before reporting that the file could not be opened or written.
        Me.Cursor = System.Windows.Forms.Cursors.Arrow : Beep() :
        file_open_error.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the ticked records as a text report: the Report Header boxes, then each ticked
    ''' record with each ticked reading's name, unit and value. These come from the Excel export,
    ''' printed first to the same file and read back.
    ''' </summary>
    Private Sub SAVE_AS_TEXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_AS_TEXT.Click
        Dim rows() As String
        Dim titles() As String
        Dim cells() As String

        If Maxrecord < 0 Then Exit Sub
        If Maxrecord = 0 Then Exit Sub
        If Record < 0 Then Exit Sub
        ' Failures here jump to the handler, the same way as in the Excel export.
        On Error GoTo error_handler
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Title = "Export Data as a Text Report"
        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = "txt"
        SaveFileDialog1.ShowDialog()
        If SaveFileDialog1.FileName = "" Then Exit Sub
        Filename = SaveFileDialog1.FileName
        ' The report first exists as a full Excel export in this file and is overwritten further
        ' down.
        FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)
        Me.Refresh()
        On Error Resume Next
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Writing the export lets the report reuse its column titles and units, which follow the
        ' ticked boxes.
        Call Print_Excel_Data()
        ' Closing flushes the export to disk, so ReadAllText sees every row.
        FileClose(1)

        ' Row 0 names the columns, with their units; each further row is a ticked record, and
        ' every row ends with a tab and CR LF.
        rows = Split(My.Computer.FileSystem.ReadAllText(Filename), vbCrLf)
        ' Titles and cells share one index, because Print_Excel_Data writes the header and the
        ' data in the same column order.
        titles = Split(rows(0), vbTab)
        ' Reopening in Output mode empties the file, so the report replaces the export under the
        ' same name.
        FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)
        PrintLine(1, "Operator: " & TextBox2.Text)
        PrintLine(1, "Logger S/N: " & TextBox3.Text)
        PrintLine(1, "Site name: " & TextBox4.Text)
        ' Row 0 is the header, and the text after the last CR LF is an empty element, so the loop
        ' stops one short of UBound. For example, two ticked records give four elements (UBound
        ' 3), so xx runs from 1 to 2. With none ticked the loop never runs, and the report holds
        ' only the three header lines.
        For xx = 1 To UBound(rows) - 1
            cells = Split(rows(xx), vbTab)
            PrintLine(1)
            PrintLine(1, "Tag " & cells(0) & "   Date " & cells(1) & "   Time " & cells(2))
            ' Cells 0 to 2 are tag, date and time, so readings start at 3. The trailing tab leaves
            ' an empty last cell, which stopping at UBound minus 1 skips.
            For yy = 3 To UBound(cells) - 1
                PrintLine(1, "    " & titles(yy) & ": " & cells(yy))
            Next
        Next
        FileClose(1)
        If Err.Number <> 0 Then GoTo error_handler
        Me.Cursor = System.Windows.Forms.Cursors.Arrow : Exit Sub
error_handler:
        On Error Resume Next
        FileClose(1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow : Beep() :
        file_open_error.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints the export's header row of the ticked columns, then one row per ticked record, to
    ''' file number 1. The text report reads these rows back for its names, units and readings.
    ''' </summary>
    Private Sub Print_Excel_Data()
        ' A failing conversion or lookup skips only that statement, and writing goes on, so one
        ' bad field does not stop the file.
        On Error Resume Next
        ' After the fixed Tag, Date and Time titles, each ticked reading adds one title. They come
        ' in the same order the record loop writes values, so titles and cells line up by
        ' position.
        Print(1, "Tag" & vbTab) ' IN COLUMN A1(TAG NUMBER)
        Print(1, "Date" & vbTab)
        Print(1, "Time" & vbTab)
        If TEMP_CheckBox.Checked = True Then
            ' The unit comes from record 0, so this one title labels every row.
            Print(1, "Temp (" & Data(0, 20) & ")" & vbTab)
        End If

        If BARO_CheckBox.Checked = True Then
            ' Record 0's field 93 picks the unit: "0" gives mb and "1" gives inHg.
            Print(1, "Baro (")
            If Data(0, 93) = "0" Then Print(1, "mb)" & vbTab)
            If Data(0, 93) = "1" Then Print(1, "inHg)" & vbTab)
        End If

        If Depth_CheckBox.Checked = True Then
            Print(1, "Depth (" & Data(0, 157) & ")" & vbTab)
        End If


        If TURB_CHECKBOX.Checked = True Then
            Print(1, "Turb (NTU)" & vbTab)
        End If
        If PH_CheckBox.Checked = True Then
            Print(1, "pH" & vbTab)
        End If


        If MV_CheckBox.Checked = True Then
            Print(1, "pHmV" & vbTab)
        End If

        If ORP_CheckBox.Checked = True Then
            Print(1, "ORP (REDOX)" & vbTab)
        End If

        If DO_PC_Checkbox.Checked = True Then
            Print(1, "DO (%Air Sat)" & vbTab)
        End If

        If DO_CheckBox.Checked = True Then
            Print(1, "DO (mg/L)" & vbTab)
        End If
        If EC_CheckBox.Checked = True Then
            ' Record 0's field 95 picks the reference: "0" absolute, "1" at 20C, "2" at 25C.
            Print(1, "EC (uS/cm ")
            If Data(0, 95) = "0" Then Print(1, "ABS)" & vbTab)
            If Data(0, 95) = "1" Then Print(1, "@20C)" & vbTab)
            If Data(0, 95) = "2" Then Print(1, "@25C)" & vbTab)
        End If

        If RES_CheckBox.Checked = True Then
            Print(1, "RES (Ohms.cm)" & vbTab)
        End If

        If TDS_CheckBox.Checked = True Then
            Print(1, "TDS (mg/L)" & vbTab)
        End If


        If SAL_CheckBox.Checked = True Then
            ' Record 0's field 96 picks PSU for "0" or ppt for "1".
            Print(1, "SAL (")
            If Data(0, 96) = "0" Then Print(1, "PSU)" & vbTab)
            If Data(0, 96) = "1" Then Print(1, "ppt)" & vbTab)
        End If
        If SSG_CheckBox.Checked = True Then
            Print(1, "SSG (st)" & vbTab)
        End If

        If Ammonia_Checkbox.Checked = True Then
            Print(1, "NH3 (mg/L)" & vbTab)
        End If

        If AUX1_CheckBox.Checked = True Then
            ' Unlike the fixed titles, the AUX titles use the type of the record shown when the
            ' export starts.
            Print(1, AUX1_TYP(Record) & vbTab)
        End If
        If AUX2_CheckBox.Checked = True Then
            Print(1, AUX2_TYP(Record) & vbTab)
        End If
        If AUX3_CheckBox.Checked = True Then
            Print(1, AUX3_TYP(Record) & vbTab)
        End If
        If AUX4_CheckBox.Checked = True Then
            Print(1, AUX4_TYP(Record) & vbTab)
        End If
        If AUX5_CheckBox.Checked = True Then
            Print(1, AUX5_TYP(Record) & vbTab)
        End If
        If AUX6_CheckBox.Checked = True Then
            Print(1, AUX6_TYP(Record) & vbTab)
        End If
        ' Every title ends with a tab, so the header row ends with a tab and then CR LF, like the
        ' data rows.
        Print(1, vbCrLf)

        ' Record is the form field, not a local, so the record shown is kept and put back after
        ' the loop; the next export takes its AUX titles from it too.
        Dim shown As Single = Record
        For Record = 0 To Maxrecord - 1
            ' Item indexes in CheckedListBox1 match record indexes. An unticked record jumps to
            ' the label just before Next.
            If CheckedListBox1.GetItemChecked(Record) = False Then GoTo skip_record
            ' Tags are one-based with four digits, so record index 4 becomes "0005".
            Print(1, Format(Record + 1, "0000"))
            Print(1, vbTab)
            ' Two digit characters give the month number: "1" and "1" give 11. Convert_Month runs
            ' before Month is read below.
            month_number = CSng(Data(Record, 2)) * 10 + CSng(Data(Record, 3))
            Century = "-20"
            Call Convert_Month()
            ' The date is day digits 0 and 1, then Month, then a fixed "-20" and the year digits 4
            ' and 5. The tab inside puts the time, hh:mm:ss from digits 6 to 11, in its own
            ' column.
            text_out = Data(Record, 0) & Data(Record, 1) & "-" & Month & Century & Data(Record, 4) & Data(Record, 5) & vbTab & Data(Record, 6) & Data(Record, 7) & ":" & Data(Record, 8) & Data(Record, 9) & ":" & Data(Record, 10) & Data(Record, 11)
            Print(1, text_out)
            Print(1, vbTab)


            If TEMP_CheckBox.Checked = True Then
                text_out = Data(Record, 16) & Data(Record, 17) & Data(Record, 18) & Data(Record, 19)
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If BARO_CheckBox.Checked = True Then

                ' Unlike the header, each row picks by its own field 93. "0" joins the four digits
                ' as stored, and "1" puts a point after the second, so 2, 9, 9, 2 gives 29.92.
                If Data(Record, 93) = "0" Then text_out = Data(Record, 77) & Data(Record, 78) & Data(Record, 79) & Data(Record, 80)

                If Data(Record, 93) = "1" Then text_out = Data(Record, 77) & Data(Record, 78) & "." & Data(Record, 79) & Data(Record, 80)
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If Depth_CheckBox.Checked = True Then
                ' The placeholder stays when field 153 holds "-". Otherwise the value is read from
                ' depth(Record) after convert_depth runs.
                text_out = "--.--"
                If Data(Record, 153) <> "-" Then
                    Call convert_depth()
                    text_out = depth(Record)

                End If
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If TURB_CHECKBOX.Checked = True Then
                text_out = Data(Record, 12) & Data(Record, 13) & Data(Record, 14) & Data(Record, 15)
                ' A "-" in the tested position means no reading. The cell is left empty, but its
                ' tab is still written, so later columns stay aligned.
                If Data(Record, 12) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If PH_CheckBox.Checked = True Then
                ' The point goes after the second character, so "0", "7", "0", "2" gives 07.02.
                text_out = Data(Record, 21) & Data(Record, 22) & "." & Data(Record, 23) & Data(Record, 24)
                If Data(Record, 22) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If MV_CheckBox.Checked = True Then
                text_out = Data(Record, 81) & Data(Record, 83) & Data(Record, 84) & Data(Record, 85) & "." & Data(Record, 86)
                If Data(Record, 83) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If


            If ORP_CheckBox.Checked = True Then
                text_out = Data(Record, 139) & Data(Record, 140) & Data(Record, 141) & Data(Record, 142) & Data(Record, 143) & "." & Data(Record, 144)
                If Data(Record, 141) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If DO_PC_Checkbox.Checked = True Then
                text_out = Data(Record, 45) & Data(Record, 46) & Data(Record, 47) & "." & Data(Record, 48)
                If Data(Record, 46) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If DO_CheckBox.Checked = True Then
                text_out = Data(Record, 50) & Data(Record, 51) & "." & Data(Record, 52) & Data(Record, 53)
                If Data(Record, 51) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If EC_CheckBox.Checked = True Then
                text_out = Data(Record, 54) & Data(Record, 55) & Data(Record, 56) & Data(Record, 57) & Data(Record, 58) & Data(Record, 59)
                If Data(Record, 55) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If RES_CheckBox.Checked = True Then
                text_out = Data(Record, 87) & Data(Record, 88) & Data(Record, 89) & Data(Record, 90) & Data(Record, 91) & Data(Record, 92)
                If Data(Record, 88) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If TDS_CheckBox.Checked = True Then
                text_out = Data(Record, 60) & Data(Record, 61) & Data(Record, 62) & Data(Record, 63) & Data(Record, 64) & Data(Record, 65)
                If Data(Record, 62) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If SAL_CheckBox.Checked = True Then
                ' Each record picks its own salinity fields by field 96: 66 to 69 for PSU, or 70
                ' to 73 for ppt.
                If Data(Record, 96) = "0" Then text_out = Data(Record, 66) & Data(Record, 67) & "." & Data(Record, 68) & Data(Record, 69)
                If Data(Record, 96) = "1" Then text_out = Data(Record, 70) & Data(Record, 71) & "." & Data(Record, 72) & Data(Record, 73)
                If Data(Record, 70) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)

            End If

            If SSG_CheckBox.Checked = True Then
                text_out = Data(Record, 74) & Data(Record, 75) & "." & Data(Record, 76)
                If Data(Record, 75) = "-" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If Ammonia_Checkbox.Checked = True Then
                ' Ammonia and each AUX reading follow one pattern. The matching Convert routine
                ' runs, the value is read from its array at Record, and a status of "3" blanks the
                ' cell. The status fields sit 26 apart: 164, 190, 216, 242, 268, 294, then 320 for
                ' ammonia.
                Call Convert_AUX7()
                text_out = AUX7(Record)
                If Data(Record, 320) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX1_CheckBox.Checked = True Then
                Call Convert_AUX1()
                text_out = AUX1(Record)
                If Data(Record, 164) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If AUX2_CheckBox.Checked = True Then
                Call Convert_AUX2()
                text_out = AUX2(Record)
                If Data(Record, 190) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX3_CheckBox.Checked = True Then
                Call Convert_AUX3()
                text_out = AUX3(Record)
                If Data(Record, 216) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX4_CheckBox.Checked = True Then
                Call Convert_AUX4()
                text_out = AUX4(Record)
                If Data(Record, 242) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX5_CheckBox.Checked = True Then
                Call Convert_AUX5()
                text_out = AUX5(Record)
                If Data(Record, 268) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX6_CheckBox.Checked = True Then
                Call Convert_AUX6()
                text_out = AUX6(Record)
                If Data(Record, 294) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            ' CR then LF end the row, which is the separator SAVE_AS_TEXT splits on. The row's
            ' last cell has already added the trailing tab.
            Print(1, vbCr)
            Print(1, vbLf)
skip_record:
        Next
        Record = shown
    End Sub

End Class
