Imports System.Collections.Generic
Imports System.Linq
Imports System.Runtime.ExceptionServices

''' <summary>
''' Answers the modal dialogs that the program opens, as a user would, from a timer that ticks
''' inside their own message loop. A dialog with no queued answer is cancelled.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Private ReadOnly ticker As New Timer With {.Interval = 50}
    Private ReadOnly answers As New Dictionary(Of String, Queue(Of Action(Of Form)))
    Private ReadOnly answering As New HashSet(Of Form)
    ''' <summary>The first answer that threw: its dialog is cancelled, and the test fails with it.</summary>
    Private failure As ExceptionDispatchInfo
    ''' <summary>The type name of each dialog, in the order they were shown.</summary>
    Public ReadOnly Shown As New List(Of String)

    Public Sub New()
        AddHandler ticker.Tick, AddressOf Tick
        ticker.Start()
    End Sub

    Public Sub Answer(formType As String, action As Action(Of Form))
        If Not answers.ContainsKey(formType) Then answers(formType) = New Queue(Of Action(Of Form))
        answers(formType).Enqueue(action)
    End Sub

    Public Shared Sub Accept(f As Form)
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    Private Shared Sub Cancel(f As Form)
        If f.CancelButton IsNot Nothing Then
            CType(f.CancelButton, Button).PerformClick()
        Else
            f.DialogResult = DialogResult.Cancel
        End If
    End Sub

    ''' <summary>Types a path into Mono's file dialog and presses its Open or Save button.</summary>
    Public Shared Function ChooseFile(path As String) As Action(Of Form)
        Return Sub(f)
                   Dim name = AllControls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   name.Text = path
                   Accept(f)
               End Sub
    End Function

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>
    ''' Answers the newest dialog not already being answered. The answer runs from the message
    ''' queue, not from the tick, so that a dialog it opens in turn is answered too.
    ''' </summary>
    Private Sub Tick(sender As Object, e As EventArgs)
        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answering.Contains(f))
        If dialog Is Nothing Then Exit Sub
        Dim name = dialog.GetType().Name
        Shown.Add(name)
        Dim answer As Action(Of Form) = AddressOf Cancel
        If answers.ContainsKey(name) AndAlso answers(name).Count > 0 Then answer = answers(name).Dequeue()
        answering.Add(dialog)
        dialog.BeginInvoke(Sub()
                               Try
                                   answer(dialog)
                               Catch ex As Exception
                                   If failure Is Nothing Then failure = ExceptionDispatchInfo.Capture(ex)
                                   Cancel(dialog)
                               End Try
                               answering.Remove(dialog)
                           End Sub)
    End Sub

    ''' <summary>Runs the message loop until the condition holds, or fails after the timeout.</summary>
    Public Shared Sub PumpUntil(condition As Func(Of Boolean), Optional timeoutMs As Integer = 15000)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        While Not condition()
            If watch.ElapsedMilliseconds > timeoutMs Then Throw New TimeoutException("condition not met")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Also disposes the main form and the setup screen that the test made, so that the next test
    ''' starts as the program does; then throws what an answer threw.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
        Drarefen.My.MyProject.Forms.Form1 = Nothing
        Drarefen.My.MyProject.Forms.SETUP_SCREEN = Nothing
        ' Their fonts are finalized here, while nothing makes fonts: libgdiplus aborted the test
        ' host ("double free" in GdipDeleteFont) when the finalizer thread freed them while the
        ' next test's forms were being made.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        failure?.Throw()
    End Sub
End Class
