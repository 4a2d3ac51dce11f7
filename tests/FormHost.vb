' Test helpers: each test drives a shown Main form on its own STA thread, as the program runs it.
Imports System.Reflection

Module FormHost
    Public Sub WithMain(ByVal body As Action(Of Main))
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Dim form As New Main()
                Try
                    form.Show()
                    Application.DoEvents()
                    body(form)
                Catch ex As Exception
                    failure = ex
                Finally
                    form.Dispose()
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Runs body while a timer closes each modal window it opens (running onDialog on it first), and
    ' returns each window's caption followed by the text it held.
    Public Function Dialogs(ByVal body As Action, Optional ByVal onDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each window As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    If onDialog IsNot Nothing Then onDialog(window)
                    seen.Add(window.Text & ": " & String.Join(" ", window.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance) _
                        .Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(window))))
                    window.Close()
                Next
            End Sub
        timer.Start()
        Try
            body()
        Finally
            timer.Stop()
        End Try
        Return seen
    End Function

    ' Raises a file dialog's FileOk, as choosing fileName in it does.
    Public Sub ChooseFile(ByVal dialog As FileDialog, ByVal fileName As String)
        dialog.FileName = fileName
        GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dialog, {New ComponentModel.CancelEventArgs()})
    End Sub
End Module
