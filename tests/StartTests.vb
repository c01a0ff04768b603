Imports Drarefen.My

Public Class StartTests

    <Fact>
    Public Sub MainFormLoadsWithItsResourcesAndClosesWithoutAskingWhenNothingIsLoaded()
        Using dialogs As New Dialogs()
            Dim form = MyProject.Forms.Form1
            form.Show()
            Assert.NotNull(form.PictureBox1.Image)
            Assert.NotNull(form.Icon)
            ' Data is private, so it is read through reflection; upper bounds of 15000 and 322
            ' mean 15001 rows of 323 fields.
            Dim data = CType(GetType(Drarefen.Form1).GetField("Data", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), String(,))
            Assert.Equal(15000, data.GetUpperBound(0))
            Assert.Equal(322, data.GetUpperBound(1))

            form.Close()
            ' DoEvents lets the close finish before the asserts.
            Application.DoEvents()
            Assert.Empty(dialogs.Shown)
            Assert.True(form.IsDisposed)
        End Using
    End Sub

End Class
