Imports Drarefen.My

Public Class UploadTests

    ''' <summary>Clicks Upload Data From Logger, says OK to the confirm box and waits for the end.</summary>
    Friend Shared Function Upload(dialogs As Dialogs) As Drarefen.Form1
        Dim form = MyProject.Forms.Form1
        form.Show()
        dialogs.Answer("Upload_Box", AddressOf Dialogs.Accept)
        form.UPLOAD.PerformClick()
        ' The upload runs on Timer1 after the click returns, so messages are pumped until the
        ' timer stops.
        Dialogs.PumpUntil(Function() Not form.Timer1.Enabled)
        Return form
    End Function

    <Fact>
    Public Sub UploadReadsEveryRecordAndTheLoggerStatus()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = Upload(dialogs)

            Assert.Equal({"Upload_Box"}, dialogs.Shown)
            ' Each item is the tag, a colon, then the date and time of the record.
            Assert.Equal({"0001: 14-Nov-2026 09:30:00", "0002: 14-Nov-2026 09:45:00", "0003: 02-Dec-2026 10:00:00",
                          "0004: 15-Jan-2027 11:00:00", "0005: 15-Jan-2027 11:15:00"}, form.CheckedListBox1.Items.Cast(Of String)())
            Assert.Equal("5", form.Mem_used_box.Text)
            ' Logging every 15 minutes gives 96 sets a day, and about 15000 / 96 = 156.25 gives
            ' 156 Days.
            Assert.Equal("156 Days", form.Mem_free_box.Text)
            Assert.Equal("2.90 V", form.Batt_condition_box.Text)
            Assert.Equal("54 Days", form.Est_life_box.Text)
            ' The serial number is shown with a leading space.
            Assert.Equal(" 140520301", form.TextBox3.Text)
            Assert.Equal("Raw Data File: Not Saved", form.FILE_NAME_BOX.Text)
            Assert.Equal("Upload Data From Logger", form.UPLOAD.Text)
            Assert.True(form.SAVE_EXCEL.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingUploadAgainDuringTheUploadAbortsIt()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = MyProject.Forms.Form1
            form.Show()
            dialogs.Answer("Upload_Box", AddressOf Dialogs.Accept)
            form.UPLOAD.PerformClick()
            ' While the timer runs, the caption reads Abort Upload, and the second click takes
            ' that meaning.
            Assert.Equal("Abort Upload", form.UPLOAD.Text)

            form.UPLOAD.PerformClick()

            Assert.Equal({"Upload_Box", "Error_box"}, dialogs.Shown)
            Assert.StartsWith("Upload Aborted", MyProject.Forms.Error_box.Label1.Text)
            ' The abort stops the timer, restores the caption, and leaves no records listed.
            Assert.False(form.Timer1.Enabled)
            Assert.Equal("Upload Data From Logger", form.UPLOAD.Text)
            Assert.Empty(form.CheckedListBox1.Items)
        End Using
    End Sub

    <Fact>
    Public Sub WithNoLoggerTheNotFoundBoxShows()
        Using dialogs As New Dialogs()
            ' With no LoggerPort, Upload still returns, because the timer stops after the error
            ' box.
            Dim form = Upload(dialogs)

            Assert.Equal({"Upload_Box", "Error_box"}, dialogs.Shown)
            Assert.StartsWith("Could not find AquaLogger", MyProject.Forms.Error_box.Label1.Text)
            Assert.Empty(form.CheckedListBox1.Items)
        End Using
    End Sub

    <Fact>
    Public Sub ALoggerWithNoRecordsSaysThereAreNoneAndLeavesNothingToSave()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            ' An empty records file gives a logger with nothing stored.
            port.SetMemory("records.txt", "")
            Dim form = Upload(dialogs)

            Assert.Equal("No Records to Upload", form.FILE_NAME_BOX.Text)
            Assert.Equal("0", form.Mem_used_box.Text)
            Assert.Empty(form.CheckedListBox1.Items)
            form.Close()
            ' With nothing uploaded, closing shows no save offer.
            Assert.Equal({"Upload_Box"}, dialogs.Shown)
        End Using
    End Sub

    ''' <summary>
    ''' A sensor byte over 14 marks a logger with probe cleaning (9 V battery, or a StackPack where
    ''' the eighth serial digit is 6), otherwise a 3 V battery; event logging at another interval
    ''' adds its sets to the memory estimate and shortens the battery's log interval.
    ''' </summary>
    <Theory>
    <InlineData("9 30 14 11 26 0 15 0 7 0 5 0 10 4", "140520301", 950, "2.90 V", "54 Days", "156 Days")>
    <InlineData("9 30 14 11 26 0 15 1 22 0 5 4 10 4", "140520301", 900, "8.80 V", "32 Days", "39 Days")>
    <InlineData("9 30 14 11 26 0 15 0 22 0 5 4 10 4", "140520361", 700, "6.84 V", "106 Days", "156 Days")>
    Public Sub BatteryAndMemoryEstimatesFollowTheLoggerType(settings As String, serial As String, battery As Integer, voltage As String, life As String, memory As String)
        Using port As New LoggerPort(), dialogs As New Dialogs()
            port.SetMemory("settings.txt", settings)
            port.SetMemory("serial.txt", serial)
            port.SetMemory("battery.txt", battery.ToString())
            ' Case 2 turns events on (the 1 after the log interval) at every 5 minutes: 96 + 288 =
            ' 384 sets a day, and 15000 / 384 is about 39.06, so 39 Days. Cases 1 and 3 leave
            ' events off and keep 156 Days.
            Dim form = Upload(dialogs)

            Assert.Equal(voltage, form.Batt_condition_box.Text)
            Assert.Equal(life, form.Est_life_box.Text)
            Assert.Equal(memory, form.Mem_free_box.Text)
        End Using
    End Sub

End Class
