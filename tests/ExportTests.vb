Imports System.IO
Imports System.Reflection

Public Class ExportTests

    ''' <summary>
    ''' Each test gets its own randomly named folder under the temp path, created when the field is
    ''' set, so files such as export.xls written by one test are not seen by another.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ''' <summary>A mouse click on a check box: it toggles, then raises Click.</summary>
    Private Shared Sub Click(box As CheckBox)
        ' Setting Checked raises only CheckedChanged, so the protected OnClick is called through
        ' reflection; this takes the same path as a real click, and any Click handler the form
        ' attaches runs.
        GetType(CheckBox).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    ''' <summary>The .ldf text that the sample memory should save as.</summary>
    Private Shared Function SampleLdf() As String
        ' The header is fixed text, and its seventh field is 5 here, where the one-record file
        ' built in OpenFileTests has 1.
        Dim text = "$,*,0,0,0,0,5,1,4,0,5,2,0,3,0,1,"
        For Each record In LoggerPort.SampleRecords()
            ' Each character of a record becomes its own field, so a record "AB" gives "A,B," and
            ' then the CRLF.
            text &= String.Join(",", record.Select(Function(c) c.ToString())) & "," & vbCrLf
        Next
        ' The "$$" line closes the file and is itself followed by a CRLF, so the comparison fails
        ' if the program leaves off the last line break.
        Return text & "$$" & vbCrLf
    End Function

    <Fact>
    Public Sub CheckAllUnticksThenTicksTheRecordsWithReadings()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            ' The lambda reads the tick state of all five items again on each call, so one
            ' variable serves after each click.
            Dim ticked = Function() Enumerable.Range(0, 5).Select(Function(i) form.CheckedListBox1.GetItemChecked(i)).ToArray()

            ' After an upload four records are ticked, and the first click unticks all five.
            Click(form.CheckAllBox)
            Assert.Equal({False, False, False, False, False}, ticked())
            ' The second click ticks only records with readings, so 0005, which has no
            ' temperature, stays unticked.
            Click(form.CheckAllBox)
            Assert.Equal({True, True, True, True, False}, ticked())
        End Using
    End Sub

    <Fact>
    Public Sub ExcelExportWritesTheTickedColumnsOfTheTickedRecords()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            ' Showing record 0001 fills the AUX boxes, and that names the last two header columns,
            ' NH3 and Ammonium.
            form.CheckedListBox1.SelectedIndex = 0
            ' With 0002 unticked, rows remain for 0001, 0003 and 0004, since 0005 starts unticked.
            form.CheckedListBox1.SetItemChecked(1, False)
            ' With pH unticked, its column is missing between Baro and pHmV, and pHmV stays
            ' because its own box is still ticked.
            form.PH_CheckBox.Checked = False
            Dim file = Path.Combine(folder, "export.xls")
            ' The next DialogForm, the save dialog, is answered by typing this path.
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(file))

            form.SAVE_EXCEL.PerformClick()

            Dim t = vbTab
            ' Cells hold the logged digits with signs and leading zeros rather than the screen
            ' text, and each row ends with a tab. A missing reading leaves an empty cell, as in
            ' the DO columns of 0003.
            Assert.Equal({"Tag	Date	Time	Temp (C)	Baro (mb)	pHmV	ORP (REDOX)	DO (%Air Sat)	DO (mg/L)	EC (uS/cm @25C)	RES (Ohms.cm)	TDS (mg/L)	SAL (PSU)	SSG (st)	NH3 (mg/L)	Ammonium (mg/L)	",
                          "0001	14-Nov-2026	09:30:00	23.4	1013	+032.5	+0215.0	098.5	08.50	012345	000081	008024	07.12	24.8	4.56	12.34	",
                          "0003	02-Dec-2026	10:00:00	05.2	1021	+000.0	+1034.2			002480	000403	001612	01.25	00.5		125	",
                          "0004	15-Jan-2027	11:00:00	18.9	29.92	+015.0	+0042.0	095.0	08.01	054321	000018	035309	35.98	27.5			"},
                         IO.File.ReadAllText(file).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
        End Using
    End Sub

    <Fact>
    Public Sub TextReportHoldsTheHeaderAndTheTickedReadingsOfTheTickedRecords()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            ' TextBox2 and TextBox4 supply the Operator and Site name lines at the top of the
            ' report.
            form.TextBox2.Text = "A. Sampler"
            form.TextBox4.Text = "Weir pool"
            form.CheckedListBox1.SetItemChecked(1, False)
            form.CheckedListBox1.SetItemChecked(3, False)
            ' Of the readings only Temp, Baro, DO (mg/L), EC and SAL stay ticked, so these five
            ' lines appear under each record.
            For Each box In {form.PH_CheckBox, form.MV_CheckBox, form.ORP_CheckBox, form.DO_PC_Checkbox, form.RES_CheckBox, form.TDS_CheckBox, form.SSG_CheckBox}
                box.Checked = False
            Next
            Dim file = Path.Combine(folder, "report.txt")
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(file))

            form.SAVE_AS_TEXT.PerformClick()

            ' An empty line separates records, and the missing DO of 0003 prints as its label with
            ' nothing after the colon and space.
            Assert.Equal({"Operator: A. Sampler", "Logger S/N:  140520301", "Site name: Weir pool",
                          "", "Tag 0001   Date 14-Nov-2026   Time 09:30:00",
                          "    Temp (C): 23.4", "    Baro (mb): 1013", "    DO (mg/L): 08.50", "    EC (uS/cm @25C): 012345", "    SAL (PSU): 07.12",
                          "", "Tag 0003   Date 02-Dec-2026   Time 10:00:00",
                          "    Temp (C): 05.2", "    Baro (mb): 1021", "    DO (mg/L): ", "    EC (uS/cm @25C): 002480", "    SAL (PSU): 01.25"},
                         IO.File.ReadAllLines(file))
        End Using
    End Sub

    <Fact>
    Public Sub AnExportKeepsTheRecordShownSoTheNextExportNamesTheAuxReadings()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            ' Record 0001 is shown before the first export and is not selected again, so the
            ' second export still has its AUX names.
            form.CheckedListBox1.SelectedIndex = 0
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(Path.Combine(folder, "first.xls")))
            form.SAVE_EXCEL.PerformClick()
            Dim file = Path.Combine(folder, "second.txt")
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(file))

            form.SAVE_AS_TEXT.PerformClick()

            ' The ammonium line appears only because the Excel export left record 0001 on display.
            Assert.Contains("    Ammonium (mg/L): 12.34", IO.File.ReadAllLines(file))
        End Using
    End Sub

    <Fact>
    Public Sub AnExportLeavesNoAmmoniaReadingOnTheShownRecordThatHasNone()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            ' Unticking 0001 and 0004 leaves 0002 and 0003 to export, since 0005 starts unticked.
            form.CheckedListBox1.SetItemChecked(0, False)
            form.CheckedListBox1.SetItemChecked(3, False)
            form.CheckedListBox1.SelectedIndex = 2
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(Path.Combine(folder, "last.xls")))

            form.SAVE_EXCEL.PerformClick()

            ' Record 0002 has an ammonia reading; 0003, shown and exported last, has none.
            Assert.Equal("-----", form.AUX7_OUT.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAsRawDataWritesTheLdfFileAndMarksItSaved()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            Dim file = Path.Combine(folder, "raw.ldf")
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(file))

            form.SAVE_RAW_DATA.PerformClick()

            Assert.Equal(SampleLdf(), IO.File.ReadAllText(file))
            Assert.Equal("Raw Data File: " & file, form.FILE_NAME_BOX.Text)
            form.Close()
            ' Only the confirm box and this one save dialog appear, so closing after a successful
            ' save offers nothing more.
            Assert.Equal({"Upload_Box", "DialogForm"}, dialogs.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' Types a new file's name, then makes that name lead to /dev/full, a disk that is always full,
    ''' before the program writes to it.
    ''' </summary>
    Private Shared Function ChooseFullDisk(file As String) As Action(Of Form)
        Return Sub(f)
                   Dialogs.ChooseFile(file)(f)
                   ' ln runs after the name is typed and is waited for, so the link to /dev/full
                   ' exists before the program writes to it. On Linux, writes to /dev/full fail as
                   ' if the disk were full.
                   Process.Start("ln", $"-s /dev/full {file}").WaitForExit()
               End Sub
    End Function

    <Fact>
    Public Sub ARawSaveToAFullDiskFailsAndLeavesTheDataUnsaved()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            dialogs.Answer("DialogForm", ChooseFullDisk(Path.Combine(folder, "full1.ldf")))
            form.SAVE_RAW_DATA.PerformClick()
            ' The failed write leaves the box at Not Saved, so the data still counts as unsaved.
            Assert.Equal("Raw Data File: Not Saved", form.FILE_NAME_BOX.Text)

            ' Open Raw Data File offers the unsaved data first; that save fails too, and the open
            ' is cancelled. Closing offers it once more, and that save is whole.
            dialogs.Answer("DialogForm", ChooseFullDisk(Path.Combine(folder, "full2.ldf")))
            form.OPEN_FILE.PerformClick()
            Dim file = Path.Combine(folder, "whole.ldf")
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(file))
            form.Close()

            ' A file_open_error box follows each failed write, both the raw save and the save
            ' offered before opening.
            Assert.Equal({"Upload_Box", "DialogForm", "file_open_error", "DialogForm", "file_open_error", "DialogForm", "DialogForm"}, dialogs.Shown)
            Assert.Equal(SampleLdf(), IO.File.ReadAllText(file))
        End Using
    End Sub

    <Fact>
    Public Sub UnsavedDataIsOfferedForSavingBeforeANewUploadAndOnClosing()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            ' The second Upload reuses the same form, and because the data is unsaved a DialogForm
            ' appears between the two confirm boxes.
            UploadTests.Upload(dialogs)
            Assert.Equal({"Upload_Box", "DialogForm", "Upload_Box"}, dialogs.Shown)

            Dim file = Path.Combine(folder, "closing.ldf")
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(file))
            ' Closing offers the save once more, and the answered dialog gets the whole file
            ' before the form is disposed.
            form.Close()

            Assert.Equal(SampleLdf(), IO.File.ReadAllText(file))
            Assert.True(form.IsDisposed)
        End Using
    End Sub

End Class
