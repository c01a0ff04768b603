Partial Public Class Form1
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Asks the user to save raw data that has not been saved yet. It writes the same .ldf layout as
   ''' SAVE_RAW_DATA_Click but leaves FILE_NAME_BOX unchanged.
   ''' </summary>
   Private Sub DATA_NOT_SAVED()
      On Error GoTo err_dataNOTSAVED


      ' Set Save Dialog Box properties.
      SaveFileDialog1.FileName = ""
      Beep()
      SaveFileDialog1.Title = "Raw data is not saved! Save to Disk now?"
      SaveFileDialog1.Filter = "AquaLogger Files (*.ldf)|*.ldf"
      SaveFileDialog1.DefaultExt = "ldf"
      SaveFileDialog1.AddExtension = True
      SaveFileDialog1.FilterIndex = 2

      ' Display the Save Dialog Box.
      SaveFileDialog1.ShowDialog()

      ' An empty file name means the dialog was cancelled, so nothing is written and Filesaved
      ' keeps its value.
      If SaveFileDialog1.FileName = "" Then
         Exit Sub
      End If

      ' The inner loop runs from 0 to SENT_LENGTH inclusive, so each record writes 321 fields
      ' (indexes 0 to 320). Data must have a second dimension of at least 321.
      SENT_LENGTH = 320

      ' Get the file name selected. This can either be standard files or
      ' files on the network.
      Filename = SaveFileDialog1.FileName

      ' File number 1 is shared with SAVE_RAW_DATA_Click and File_Corrupt, so only one of them can
      ' have it open at a time.
      FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)
      Refresh()

      ' Errors up to here, including a failed FileOpen, go to the handler. From here on a failing
      ' statement is skipped, and the check after FileClose sends a failed write to the handler,
      ' so Filesaved stays 0.
      On Error Resume Next

      ' Display hour-glass cursor.
      Cursor = Cursors.WaitCursor
      ' The header "$,*," and the Max_d and sn fields each end with a comma and no line break, so
      ' the first record continues on the header line.
      Print(1, "$")
      Print(1, ",")
      Print(1, "*")
      Print(1, ",")
      Print(1, Max_d5)
      Print(1, ",")
      Print(1, Max_d4)
      Print(1, ",")
      Print(1, Max_d3)
      Print(1, ",")
      Print(1, Max_d2)
      Print(1, ",")
      Print(1, Max_d1)
      Print(1, ",")
      Print(1, sn_1)
      Print(1, ",")
      Print(1, sn_2)
      Print(1, ",")
      Print(1, sn_3)
      Print(1, ",")
      Print(1, sn_4)
      Print(1, ",")
      Print(1, sn_5)
      Print(1, ",")
      Print(1, sn_6)
      Print(1, ",")
      Print(1, sn_7)
      Print(1, ",")
      Print(1, sn_8)
      Print(1, ",")
      Print(1, sn_9)
      Print(1, ",")

      ' Print record data to Disk File. Output sent to disk is formatted
      ' as Comma Separated Variable (CSV) for import to any other 
      ' spreadsheet software.

      For xx = 0 To Maxrecord - 1
         ' Every field, including the last, is followed by a comma, so each record line ends in
         ' ",".
         For yy = 0 To SENT_LENGTH
            Print(1, Data(xx, yy))
            Print(1, ",")
         Next
         Print(1, vbCr)
         Print(1, vbLf)

      Next

      ' "$$" on its own line marks the end of the file.
      Print(1, "$")
      Print(1, "$")
      Print(1, vbCr)
      Print(1, vbLf)
      FileClose(1)
      If Err.Number <> 0 Then GoTo err_dataNOTSAVED

      ' Reset Mouse cursor to normal.
      Cursor = Cursors.Arrow
      Filesaved = 1
      Exit Sub
err_dataNOTSAVED:
      On Error Resume Next
      ' A close whose write failed leaves file number 1 in use; this releases it.
      FileClose(1)

      ' Reset Mouse cursor to normal.
      Cursor = Cursors.Arrow
      Beep()
      file_open_error.ShowDialog()

   End Sub


   Private Sub SAVE_RAW_DATA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_RAW_DATA.Click
      ' Nothing to save until records are loaded, that is, until Maxrecord is at least 1 and
      ' Record is not negative.
      If Maxrecord < 0 Then
         Exit Sub
      End If
      If Maxrecord = 0 Then
         Exit Sub
      End If
      If Record < 0 Then
         Exit Sub
      End If
      On Error GoTo err_save_records


      ' Set Save Dialog Box properties.
      SaveFileDialog1.FileName = ""
      SaveFileDialog1.Title = "Save Raw Data File to Disk in .ldf Format"
      SaveFileDialog1.Filter = "AquaLogger Files (*.ldf)|*.ldf"
      SaveFileDialog1.DefaultExt = "ldf"
      SaveFileDialog1.AddExtension = True
      SaveFileDialog1.FilterIndex = 2
      SaveFileDialog1.ShowDialog()

      If SaveFileDialog1.FileName = "" Then
         Exit Sub
      End If


      ' Get the file name selected. This can either be standard files or
      ' files on the network.
      Filename = SaveFileDialog1.FileName
      SENT_LENGTH = 320
      FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)
      Refresh()

      ' Same error rule as in DATA_NOT_SAVED: a failed write goes to the handler after FileClose.
      On Error Resume Next

      ' Display hour-glass cursor.
      Cursor = Cursors.WaitCursor
      Print(1, "$")
      Print(1, ",")
      Print(1, "*")
      Print(1, ",")
      Print(1, Max_d5)
      Print(1, ",")
      Print(1, Max_d4)
      Print(1, ",")
      Print(1, Max_d3)
      Print(1, ",")
      Print(1, Max_d2)
      Print(1, ",")
      Print(1, Max_d1)
      Print(1, ",")
      Print(1, sn_1)
      Print(1, ",")
      Print(1, sn_2)
      Print(1, ",")
      Print(1, sn_3)
      Print(1, ",")
      Print(1, sn_4)
      Print(1, ",")
      Print(1, sn_5)
      Print(1, ",")
      Print(1, sn_6)
      Print(1, ",")
      Print(1, sn_7)
      Print(1, ",")
      Print(1, sn_8)
      Print(1, ",")
      Print(1, sn_9)
      Print(1, ",")

      ' Print record data to Disk File. Output sent to disk is formatted
      ' as Comma Separated Variable (CSV) for import to any other 
      ' spreadsheet software.

      For xx = 0 To Maxrecord - 1
         For yy = 0 To SENT_LENGTH
            Print(1, Data(xx, yy))
            Print(1, ",")
         Next
         Print(1, vbCr)
         Print(1, vbLf)

      Next

      Print(1, "$")
      Print(1, "$")
      Print(1, vbCr)
      Print(1, vbLf)
      FileClose(1)
      If Err.Number <> 0 Then GoTo err_save_records
      FILE_NAME_BOX.Text = "Raw Data File: " + Filename

      Filesaved = 1

      ' Reset Mouse cursor to normal.
      Cursor = Cursors.Arrow
      Exit Sub
err_save_records:
      On Error Resume Next
      FileClose(1)

      ' Reset Mouse cursor to normal.
      Cursor = Cursors.Arrow

      Beep()
      file_open_error.ShowDialog()

   End Sub


   ''' <summary>
   ''' Reads back a raw data file in the .ldf layout that SAVE_RAW_DATA_Click writes, then shows
   ''' its records as after an upload. A file not in that layout goes to File_Corrupt.
   ''' </summary>
   Private Sub OPEN_FILE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPEN_FILE.Click
      Dim fields() As String
      Dim first As Integer

      If Filesaved = 0 Then
         Call DATA_NOT_SAVED()
      End If
      On Error GoTo err_open_file

      ' Set Open Dialog Box properties.
      OpenFileDialog1.FileName = ""
      OpenFileDialog1.Title = "Open Raw Data File in .ldf Format"
      OpenFileDialog1.Filter = "AquaLogger Files (*.ldf)|*.ldf"
      OpenFileDialog1.ShowDialog()

      If OpenFileDialog1.FileName = "" Then
         Exit Sub
      End If

      Filename = OpenFileDialog1.FileName
      SENT_LENGTH = 320
      FileOpen(1, Filename, OpenMode.Input, OpenAccess.Read)
      Refresh()

      ' From here any read or conversion failure means the file is not in the .ldf layout.
      On Error GoTo err_file_corrupt

      ' Display hour-glass cursor.
      Cursor = Cursors.WaitCursor
      Call Clear_all_boxes()
      ' The header "$,*," then the five count digits and the nine serial digits, each followed by
      ' ","; the first record continues on the header line, after these 16 fields.
      fields = Split(LineInput(1), ",")
      If fields(0) <> "$" Or fields(1) <> "*" Then GoTo err_file_corrupt
      Max_d5 = fields(2)
      Max_d4 = fields(3)
      Max_d3 = fields(4)
      Max_d2 = fields(5)
      Max_d1 = fields(6)
      sn_1 = fields(7)
      sn_2 = fields(8)
      sn_3 = fields(9)
      sn_4 = fields(10)
      sn_5 = fields(11)
      sn_6 = fields(12)
      sn_7 = fields(13)
      sn_8 = fields(14)
      sn_9 = fields(15)
      Maxrecord = CSng(Max_d5) * 10000 + CSng(Max_d4) * 1000 + CSng(Max_d3) * 100 + CSng(Max_d2) * 10 + CSng(Max_d1)
      first = 16

      ' Each record is 321 fields, each followed by ",", so a line splits into 322 parts.
      For xx = 0 To Maxrecord - 1
         If xx > 0 Then fields = Split(LineInput(1), ",") : first = 0
         If UBound(fields) <> first + SENT_LENGTH + 1 Then GoTo err_file_corrupt
         For yy = 0 To SENT_LENGTH
            Data(xx, yy) = fields(first + yy)
         Next
      Next

      If LineInput(1) <> "$$" Then GoTo err_file_corrupt
      FileClose(1)

      Fill_Checkbox()
      TextBox3.Text = " " & sn_1 & sn_2 & sn_3 & sn_4 & sn_5 & sn_6 & sn_7 & sn_8 & sn_9
      Mem_used_box.Text = Maxrecord
      FILE_NAME_BOX.Text = "Raw Data File: " + Filename
      Filesaved = 1

      ' Reset Mouse cursor to normal.
      Cursor = Cursors.Arrow
      Exit Sub
err_file_corrupt:
      On Error Resume Next
      ' The records held before are partly overwritten, so none stay loaded.
      Maxrecord = 0
      CheckedListBox1.Items.Clear()
      Filesaved = 1
      Call File_Corrupt()
      Exit Sub
err_open_file:
      On Error Resume Next

      ' Reset Mouse cursor to normal.
      Cursor = Cursors.Arrow

      Beep()
      file_open_error.ShowDialog()

   End Sub


   ''' <summary>
   ''' Maps month_number (0 to 12) to a three-letter month. A value of 0 also sets Century to "---". Any
   ''' other value leaves Month as it was set for the previous record.
   ''' </summary>
   Private Sub Convert_Month()


      If month_number = 0 Then
         Month = "---"
      End If
      If month_number = 0 Then
         Century = "---"
      End If
      If month_number = 1 Then
         Month = "Jan"
      End If
      If month_number = 2 Then
         Month = "Feb"
      End If
      If month_number = 3 Then
         Month = "Mar"
      End If
      If month_number = 4 Then
         Month = "Apr"
      End If
      If month_number = 5 Then
         Month = "May"
      End If
      If month_number = 6 Then
         Month = "Jun"
      End If
      If month_number = 7 Then
         Month = "Jul"
      End If
      If month_number = 8 Then
         Month = "Aug"
      End If
      If month_number = 9 Then
         Month = "Sep"
      End If
      If month_number = 10 Then
         Month = "Oct"
      End If
      If month_number = 11 Then
         Month = "Nov"
      End If
      If month_number = 12 Then
         Month = "Dec"
      End If



   End Sub

   Private Sub Fill_Checkbox()
      CheckedListBox1.Items.Clear()
      For Record = 0 To Maxrecord - 1
         ' Fields 2 and 3 are the tens and units of the month. For example, "1" and "2" give 12,
         ' which is "Dec". CSng throws on non-numeric text, and this procedure has no error
         ' handler.
         month_number = CSng(Data(Record, 2)) * 10 + CSng(Data(Record, 3))
         ' Century must be reset for every record, because a month of 0 overwrites it with "---".
         Century = "-20"
         Convert_Month()
         ' The label numbers records from 0001, then joins fields 0–1, "-", the month, "-20",
         ' fields 4–5, a space, and three time pairs from fields 6–11 separated by ":".
         CheckedListBox1.Items.Add(Format(Record + 1, "0000") + ": " + Data(Record, 0) + Data(Record, 1) + "-" + Month + Century + Data(Record, 4) + Data(Record, 5) + " " + Data(Record, 6) + Data(Record, 7) + ":" + Data(Record, 8) + Data(Record, 9) + ":" + Data(Record, 10) + Data(Record, 11))
      Next
      ' Records whose field 17 is "-" start unchecked. CheckAllBox_Click applies the same rule, so
      ' the two places must stay in step.
      For xx = 0 To Maxrecord - 1
         CheckedListBox1.SetItemChecked(xx, True)
         If Data(xx, 17) = "-" Then
            CheckedListBox1.SetItemChecked(xx, False)
         End If
      Next

      ' These are defaults. The probe codes below only add checks, except code 9, which clears
      ' turbidity. Codes not listed keep turbidity and depth off.
      CheckAllBox.Checked = True
      TURB_CHECKBOX.Checked = False
      ORP_CheckBox.Checked = True
      PH_CheckBox.Checked = True
      MV_CheckBox.Checked = True
      DO_PC_Checkbox.Checked = True
      DO_CheckBox.Checked = True
      EC_CheckBox.Checked = True
      RES_CheckBox.Checked = True
      TDS_CheckBox.Checked = True
      SAL_CheckBox.Checked = True
      SSG_CheckBox.Checked = True
      Depth_CheckBox.Checked = False
      ' Only the first record's field 145 selects the probe type.
      If Data(0, 145) = "1" Then
         PH_CheckBox.Checked = True
         MV_CheckBox.Checked = True
      End If

      If Data(0, 145) = "2" Then
         TURB_CHECKBOX.Checked = True
      End If
      If Data(0, 145) = "3" Then
         DO_CheckBox.Checked = True
         EC_CheckBox.Checked = True
         RES_CheckBox.Checked = True
         TDS_CheckBox.Checked = True
         SAL_CheckBox.Checked = True
         SSG_CheckBox.Checked = True
      End If
      If Data(0, 145) = "4" Then
         PH_CheckBox.Checked = True
         MV_CheckBox.Checked = True
         TURB_CHECKBOX.Checked = True
      End If
      If Data(0, 145) = "5" Then
         PH_CheckBox.Checked = True
         MV_CheckBox.Checked = True
         DO_CheckBox.Checked = True
         EC_CheckBox.Checked = True
         RES_CheckBox.Checked = True
         TDS_CheckBox.Checked = True
         SAL_CheckBox.Checked = True
         SSG_CheckBox.Checked = True
      End If
      If Data(0, 145) = "6" Then
         TURB_CHECKBOX.Checked = True
         PH_CheckBox.Checked = True
         MV_CheckBox.Checked = True
         DO_CheckBox.Checked = True
         EC_CheckBox.Checked = True
         RES_CheckBox.Checked = True
         TDS_CheckBox.Checked = True
         SAL_CheckBox.Checked = True
         SSG_CheckBox.Checked = True
      End If

      If Data(0, 145) = "7" Then
         ORP_CheckBox.Checked = True
         PH_CheckBox.Checked = True
         MV_CheckBox.Checked = True
         DO_CheckBox.Checked = True
         EC_CheckBox.Checked = True
         RES_CheckBox.Checked = True
         TDS_CheckBox.Checked = True
         SAL_CheckBox.Checked = True
         SSG_CheckBox.Checked = True
      End If


      If Data(0, 145) = "8" Then
         ORP_CheckBox.Checked = True
         TURB_CHECKBOX.Checked = True
         PH_CheckBox.Checked = True
         MV_CheckBox.Checked = True
         DO_CheckBox.Checked = True
         EC_CheckBox.Checked = True
         RES_CheckBox.Checked = True
         TDS_CheckBox.Checked = True
         SAL_CheckBox.Checked = True
         SSG_CheckBox.Checked = True
      End If

      If Data(0, 145) = "9" Then
         ORP_CheckBox.Checked = True
         TURB_CHECKBOX.Checked = False
         PH_CheckBox.Checked = True
         MV_CheckBox.Checked = True
         DO_CheckBox.Checked = True
         EC_CheckBox.Checked = True
         RES_CheckBox.Checked = True
         TDS_CheckBox.Checked = True
         SAL_CheckBox.Checked = True
         SSG_CheckBox.Checked = True
      End If
      ' An empty probe code checks every box except ORP and depth.
      If (Data(0, 145) = "") Then
         TURB_CHECKBOX.Checked = True
         PH_CheckBox.Checked = True
         MV_CheckBox.Checked = True
         DO_CheckBox.Checked = True
         EC_CheckBox.Checked = True
         RES_CheckBox.Checked = True
         TDS_CheckBox.Checked = True
         SAL_CheckBox.Checked = True
         SSG_CheckBox.Checked = True
      End If

   End Sub

   Private Sub CheckAllBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllBox.Click
      If Maxrecord < 0 Then
         Exit Sub
      End If
      If Maxrecord = 0 Then
         Exit Sub
      End If
      If Record < 0 Then
         Exit Sub
      End If

      If CheckAllBox.Checked Then
         For xx = 0 To Maxrecord - 1
            CheckedListBox1.SetItemChecked(xx, True)
            If Data(xx, 17) = "-" Then
               CheckedListBox1.SetItemChecked(xx, False)
            End If
         Next
      End If
      ' Unchecking clears every record, whatever its field 17 holds.
      If CheckAllBox.Checked = False Then
         For xx = 0 To Maxrecord - 1
            CheckedListBox1.SetItemChecked(xx, False)
         Next
      End If
   End Sub
   Private Sub File_Corrupt()

      ' Releases file number 1 so that a later FileOpen(1, ...) does not fail because the number
      ' is still in use.
      FileClose(1)
      ' Reset Mouse cursor to normal.
      Cursor = Cursors.Arrow
      Beep()
      File_Corrupt_Box.ShowDialog()

   End Sub

End Class
