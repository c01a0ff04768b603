Imports System.IO
Imports Drarefen.My

Public Class SetupTests

    ''' <summary>
    ''' Reads the boxes showing what the logger reported, not the input controls, so each array
    ''' tells what the logger holds.
    ''' </summary>
    Private Shared Function Existing(s As Drarefen.SETUP_SCREEN) As String()
        Return {s.Logger_Time_Box.Text, s.Logger_Date_Box.Text, s.Actual_hours.Text, s.Actual_minutes.Text, s.Actual_enabled.Text, s.Actual_sensor.Text,
                s.Actual_event_hours.Text, s.Actual_event_minutes.Text, s.Actual_amount.Text, s.Actual_clean.Text, s.EC_correction.Text}
    End Function

    Private Shared Function Stored(port As LoggerPort) As String
        ' settings.txt holds fourteen space-separated numbers in the memory folder of the logger
        ' process; Trim drops the trailing line break.
        Return File.ReadAllText(Path.Combine(port.Folder, "settings.txt")).Trim()
    End Function

    <Fact>
    Public Sub OpeningReadsTheSettingsAndUpdateSendsTheNewOnesThatTheLoggerKeeps()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = MyProject.Forms.Form1
            form.Show()
            Dim opened, updated, reopened As String()
            ' The handler runs when SETUP_SCREEN is shown, so the whole session happens inside the
            ' LOGGER_SETUP click below.
            dialogs.Answer("SETUP_SCREEN", Sub(f)
                                               Dim s = CType(f, Drarefen.SETUP_SCREEN)
                                               opened = Existing(s)
                                               ' The controls start from the sample settings:
                                               ' logging every 15 minutes, events every 5 minutes,
                                               ' and an amount of 10.
                                               Assert.Equal({0D, 15D, 0D, 5D, 10D}, {s.Log_hours.Value, s.Log_minutes.Value, s.Log_event_hours.Value, s.Log_event_minutes.Value, s.Log_event_amount.Value})
                                               Assert.True(s.EC_BUTTON.Checked AndAlso s.EC_25_Button.Checked AndAlso Not s.Log_event_enabled.Checked)
                                               s.Logger_date.Value = New Date(2027, 3, 4)
                                               s.Logger_time.Value = New Date(2027, 3, 4, 8, 5, 0)
                                               s.Log_hours.Value = 1
                                               s.Log_minutes.Value = 30
                                               s.Log_event_enabled.Checked = True
                                               ' Half of the one log hour starts as the whole hour that the box shows.
                                               Assert.Equal(1D, s.Log_event_hours.Value)
                                               s.Log_event_hours.Value = 0
                                               s.Log_event_minutes.Value = 10
                                               s.Log_event_amount.Value = 20
                                               s.DO_BUTTON.Checked = True
                                               s.EC_20_Button.Checked = True
                                               ' Update sends the new settings, and the read-only
                                               ' boxes are refreshed from the logger before EXIT
                                               ' closes the screen.
                                               s.Update_button.PerformClick()
                                               updated = Existing(s)
                                               s.EXIT_BUTTON.PerformClick()
                                           End Sub)
            form.LOGGER_SETUP.PerformClick()

            Assert.Equal({"09:30", "14/Nov/2026", "0", "15", " Disabled", " EC", "0", "5", "10", "0", " 25C"}, opened)
            ' The numbers follow the order of the sample line: 8 5 for the time, 4 3 27 for the
            ' date, 1 30 for the log interval, 1 for events on, 6 for the DO sensor, 0 10 for the
            ' event interval, 0 for cleaning, 20 for the amount, and 2 for EC at 20C.
            Assert.Equal("8 5 4 3 27 1 30 1 6 0 10 0 20 2", Stored(port))
            ' With 160 sets a day, 15000 / 160 = 93.75, which shows below as 93 Days.
            Assert.Equal({"08:05", "04/Mar/2027", "1", "30", " Enabled", " DO", "0", "10", "20", "0", " 20C"}, updated)
            ' 90-minute logging and 10-minute events: 16 + 144 sets a day in 15000.
            Assert.Equal("93 Days", form.Mem_free_box.Text)

            dialogs.Answer("SETUP_SCREEN", Sub(f)
                                               reopened = Existing(CType(f, Drarefen.SETUP_SCREEN))
                                               CType(f, Drarefen.SETUP_SCREEN).EXIT_BUTTON.PerformClick()
                                           End Sub)
            form.LOGGER_SETUP.PerformClick()
            ' Opening again reads back the same values, so the logger kept what Update sent.
            Assert.Equal(updated, reopened)
            Assert.Equal({"SETUP_SCREEN", "SETUP_SCREEN"}, dialogs.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub ALoggerThatCleansItsProbeKeepsCleaningThroughAnUpdate()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            ' Sensor byte 21 and cleaning value 6 make this a logger that cleans its probe.
            port.SetMemory("settings.txt", "9 30 14 11 26 0 20 0 21 0 10 6 15 2")
            Dim form = MyProject.Forms.Form1
            form.Show()
            dialogs.Answer("SETUP_SCREEN", Sub(f)
                                               Dim s = CType(f, Drarefen.SETUP_SCREEN)
                                               Assert.True(s.CLEAN_PROBE_ENABLED.Checked)
                                               Assert.Equal(6D, s.CLEAN_PROBE.Value)
                                               s.Update_button.PerformClick()
                                               s.EXIT_BUTTON.PerformClick()
                                           End Sub)
            form.LOGGER_SETUP.PerformClick()

            ' Everything from the sensor byte on is unchanged, cleaning value 6 included, and the
            ' leading time and date are left out of the comparison.
            Assert.EndsWith(" 0 20 0 21 0 10 6 15 2", Stored(port))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingTurbShowsItsWarningAndExitSendsNothing()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = MyProject.Forms.Form1
            form.Show()
            dialogs.Answer("SETUP_SCREEN", Sub(f)
                                               Dim s = CType(f, Drarefen.SETUP_SCREEN)
                                               s.TURB_BUTTON.Checked = True
                                               s.EXIT_BUTTON.PerformClick()
                                           End Sub)
            form.LOGGER_SETUP.PerformClick()

            ' The Turb_box warning appears while the setup screen is open.
            Assert.Equal({"SETUP_SCREEN", "Turb_box"}, dialogs.Shown)
            ' Exit without Update leaves the stored settings equal to the sample file.
            Assert.Equal(File.ReadAllText(Path.Combine(LoggerPort.Stubs, "sample", "settings.txt")).Trim(), Stored(port))
        End Using
    End Sub

    <Fact>
    Public Sub WithNoLoggerTheNotFoundBoxShowsAndMemoryRemainingKeepsItsText()
        ' No LoggerPort is set up, so there is no logger to find.
        Using dialogs As New Dialogs()
            Dim form = MyProject.Forms.Form1
            form.Show()
            form.Mem_free_box.Text = "156 Days"
            dialogs.Answer("SETUP_SCREEN", Sub(f) CType(f, Drarefen.SETUP_SCREEN).EXIT_BUTTON.PerformClick())
            form.LOGGER_SETUP.PerformClick()

            ' The not-found box comes before the setup screen, which still opens.
            Assert.Equal({"Error_box", "SETUP_SCREEN"}, dialogs.Shown)
            Assert.StartsWith("Could not find AquaLogger", MyProject.Forms.Error_box.Label1.Text)
            ' The failed read leaves the preset 156 Days untouched.
            Assert.Equal("156 Days", form.Mem_free_box.Text)
        End Using
    End Sub

End Class
