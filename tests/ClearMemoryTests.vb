Imports System.IO
Imports Drarefen.My

Public Class ClearMemoryTests

    <Fact>
    Public Sub ClearingEmptiesTheLoggerSoTheNextUploadFindsNoRecords()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = UploadTests.Upload(dialogs)
            dialogs.Answer("Clear_memory", AddressOf Dialogs.Accept)
            ' The upload leaves Filesaved at 0, so the unsaved-data path opens a file dialog
            ' before Clear_memory. This answer gives that dialog a path.
            dialogs.Answer("DialogForm", Dialogs.ChooseFile(Path.Combine(port.Folder, "before.ldf")))

            form.CLEAR_MEMORY_button.PerformClick()

            Assert.Equal({"Upload_Box", "DialogForm", "Clear_memory", "mem_clr"}, dialogs.Shown)
            Assert.Equal("0", form.Mem_used_box.Text)
            UploadTests.Upload(dialogs)
            Assert.Equal("No Records to Upload", form.FILE_NAME_BOX.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelSendsNothing()
        Using port As New LoggerPort(), dialogs As New Dialogs()
            Dim form = MyProject.Forms.Form1
            form.Show()

            form.CLEAR_MEMORY_button.PerformClick()

            ' Clear_memory has no queued answer, so Dialogs cancels it. The handler then exits
            ' before opening any port.
            Assert.Equal({"Clear_memory"}, dialogs.Shown)
            Assert.Equal(LoggerPort.SampleRecords(), File.ReadAllLines(Path.Combine(port.Folder, "records.txt")))
        End Using
    End Sub

End Class
