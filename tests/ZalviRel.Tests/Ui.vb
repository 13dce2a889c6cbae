Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test code on one long-lived UI thread, where the program's default form instances live,
''' and records and closes every message box or dialog that the code opens meanwhile.
''' </summary>
Public Module Ui

    ''' <summary>
    ''' Queue of test bodies. The worker takes them one at a time, so UI code from different tests
    ''' never runs at once.
    ''' </summary>
    Private ReadOnly Work As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Started on first use of the module and kept for the whole run. It is a background thread so
    ''' it does not hold the process open, and it is STA as Windows Forms requires.
    ''' </summary>
    Private ReadOnly Worker As Thread = StartWorker()
    ''' <summary>
    ''' Cleared at the start of each Run and filled by CloseDialogs, both on the worker thread.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    Private Function StartWorker() As Thread
        Dim thread As New Thread(Sub()
                                     For Each item As Action In Work.GetConsumingEnumerable()
                                         item()
                                     Next
                                 End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    Public Sub Run(action As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Messages.Clear()
                         ' A Windows Forms timer ticks on this thread whenever it pumps messages,
                         ' including inside a modal box's loop. CloseDialogs can then record and
                         ' close the box, and the blocked call returns.
                         Dim closer As New Windows.Forms.Timer With {.Interval = 50}
                         AddHandler closer.Tick, AddressOf CloseDialogs
                         closer.Start()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             closer.Dispose()
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        ' Rethrown on the caller's thread, with the original failure kept as the inner exception.
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure)
    End Sub

    Private Sub CloseDialogs(sender As Object, e As EventArgs)
        ' ToArray copies the list first, because closing forms changes OpenForms.
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
            ' Only forms whose types are in the System.Windows.Forms namespace are recorded and
            ' closed, and the program's own windows stay open. The text comes from a private
            ' msgbox_text field when the type has one, otherwise from the title.
            If form.GetType().Namespace = GetType(Form).Namespace Then
                Dim text As FieldInfo = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(text Is Nothing, form.Text, CStr(text.GetValue(form))))
                form.Close()
            End If
        Next
    End Sub

    ''' <summary>A new main window, opened as SplashScreen2 opens it, behind the activation check.</summary>
    Public Function MainWindow() As ZalviRel.FormMain
        ' Assigning Nothing to the My.Forms default drops the old instance, so the next read
        ' creates a fresh window.
        ZalviRel.My.MyProject.Forms.FormMain = Nothing
        Dim main As ZalviRel.FormMain = ZalviRel.My.MyProject.Forms.FormMain
        main.Show()
        Return main
    End Function

End Module
