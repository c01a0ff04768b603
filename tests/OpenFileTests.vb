Imports System.IO
Imports Drarefen.My

Public Class OpenFileTests

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Private Shared Function Readings(form As Drarefen.Form1) As String()
        ' The picks cover a plain reading, signed readings, depth, EC, both AUX outputs and a
        ' calibration date, so a round trip that lost any of these kinds would change the array.
        Return {form.TEMP_BOX.Text, form.MV_BOX.Text, form.ORP_BOX.Text, form.DEPTH_BOX.Text, form.EC_BOX.Text, form.AUX1_OUT.Text, form.AUX7_OUT.Text, form.PH4_CAL_BOX.Text}
    End Function

    <Fact>
    Public Sub ASavedFileOpensInAFreshStartToTheSameRecords()
        Dim saved = Path.Combine(folder, "saved.ldf")
        ' The list and the readings of one record are taken while the logger runs, and are
        ' compared later after a fresh start without one.
        Dim list, record1 As String()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            ' Unsaved data is offered for saving first; then the open dialog is cancelled.
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(saved))
            form.OPEN_FILE.PerformClick()
            Assert.Equal({"Upload_Box", "DialogForm", "DialogForm"}, dialogs.Shown)
            list = form.CheckedListBox1.Items.Cast(Of String)().ToArray()
            form.CheckedListBox1.SelectedIndex = 1
            record1 = Readings(form)
        End Using

        ' No LoggerPort is set up here, so everything shown must come from the saved file.
        Using dialogs As New Dialogs()
            Dim form = MyProject.Forms.Form1
            form.Show()
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(saved))
            form.OPEN_FILE.PerformClick()

            Assert.Equal(list, form.CheckedListBox1.Items.Cast(Of String)())
            form.CheckedListBox1.SelectedIndex = 1
            Assert.Equal(record1, Readings(form))
            ' The serial number, the memory-used count and the file name are also restored from
            ' the file.
            Assert.Equal({" 140520301", "5", "Raw Data File: " & saved}, {form.TextBox3.Text, form.Mem_used_box.Text, form.FILE_NAME_BOX.Text})

            Dim again = Path.Combine(folder, "again.ldf")
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(again))
            form.SAVE_RAW_DATA.PerformClick()
            ' Saving the opened data again gives identical text, so the open keeps every field
            ' that the save writes.
            Assert.Equal(File.ReadAllText(saved), File.ReadAllText(again))
            form.Close()
            ' Only the open and save dialogs appear, so closing after that save offers nothing.
            Assert.Equal({"DialogForm", "DialogForm"}, dialogs.Shown)
        End Using
    End Sub

    ''' <summary>Not "$,*" at the start, a record short of fields, no "$$" at the end.</summary>
    <Theory>
    <InlineData(0, "#")>
    <InlineData(100, "")>
    <InlineData(-4, "")>
    Public Sub AFileNotInTheLdfLayoutShowsTheCorruptFileBox(position As Integer, replacement As String)
        Dim good = "$,*,0,0,0,0,1,1,4,0,5,2,0,3,0,1," & String.Join(",", LoggerPort.SampleRecords()(0).Select(Function(c) c.ToString())) & "," & vbCrLf & "$$" & vbCrLf
        ' A negative position counts from the end: -4 lands on the final "$$", and Remove deletes
        ' it, leaving the CRLF. Position 0 replaces "$," with "#".
        If position < 0 Then position += good.Length
        Dim file = Path.Combine(folder, "wrong.ldf")
        IO.File.WriteAllText(file, good.Remove(position, 2).Insert(position, replacement))
        Using dialogs As New Dialogs()
            Dim form = MyProject.Forms.Form1
            form.Show()
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(file))
            form.OPEN_FILE.PerformClick()

            Assert.Equal({"DialogForm", "File_Corrupt_Box"}, dialogs.Shown)
            ' A rejected file leaves the list empty, and Shown confirms that no save is offered on
            ' closing.
            Assert.Empty(form.CheckedListBox1.Items)
            form.Close()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

End Class
