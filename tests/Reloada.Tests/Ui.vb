Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs test code on one UI thread, where the program's default form instances live, and acts on
''' the dialogs that the program opens with ShowDialog.
''' </summary>
Public Module Ui
    Private ReadOnly _queue As New BlockingCollection(Of Action)
    Private _thread As Thread
    Private _dialogFailure As Exception
    Private ReadOnly _waiting As New List(Of Windows.Forms.Timer)

    Public Sub Run(work As Action)
        SyncLock _queue
            If _thread Is Nothing Then
                _thread = New Thread(Sub()
                                         For Each a In _queue.GetConsumingEnumerable()
                                             a()
                                         Next
                                     End Sub)
                _thread.SetApartmentState(ApartmentState.STA)
                _thread.IsBackground = True
                _thread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        _queue.Add(Sub()
                       _dialogFailure = Nothing
                       Try
                           work()
                       Catch ex As Exception
                           failure = ex
                       End Try
                       ' A dialog's failure comes first; what failed after it mostly follows from it.
                       failure = If(_dialogFailure, failure)
                       ' A dialog that never came must not catch one of the next test.
                       For Each timer In _waiting
                           timer.Dispose()
                       Next
                       _waiting.Clear()
                       done.Set()
                   End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then
            Throw New TimeoutException("The UI thread is stuck in a dialog that nothing answered; open: " &
                                       String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name & If(f.Visible, " (shown)", ""))))
        End If
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>The main window, created and loaded as the program starts it, with no file named on the command line.</summary>
    Public Function Main() As FCALC1
        Dim f = Global.Reloada.My.MyProject.Forms.FCALC1
        If Not f.Visible Then
            CommandLine()
            f.Show()
            Application.DoEvents()
        End If
        Return f
    End Function

    ''' <summary>Sets the command line that My.Application hands the program, as its Run does.</summary>
    Public Sub CommandLine(ParamArray args As String())
        Dim app = Global.Reloada.My.MyProject.Application
        app.GetType().GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic).
            SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(args))
    End Sub

    ''' <summary>Raises the event of control as a user's action does, through its protected On method.</summary>
    Public Sub Raise(control As Control, eventName As String)
        control.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing).
            Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Acts on the next shown form of type T (that also fits match) while the program waits in its
    ''' ShowDialog. A failure closes the form and is rethrown by Run.
    ''' </summary>
    Public Function OnDialog(Of T As Form)(act As Action(Of T), Optional match As Func(Of T, Boolean) = Nothing) As Windows.Forms.Timer
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        _waiting.Add(timer)
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso (match Is Nothing OrElse match(x)))
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   timer.Dispose()
                                   Try
                                       act(f)
                                   Catch ex As Exception
                                       If _dialogFailure Is Nothing Then _dialogFailure = ex
                                       f.Close()
                                   End Try
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Reads a field of Mono's Windows Forms classes, which keep the dialog parts private.</summary>
    Private Function Field(target As Object, name As String) As Object
        Dim t = target.GetType()
        Do Until t Is Nothing OrElse t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic) IsNot Nothing
            t = t.BaseType
        Loop
        Return t?.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

    ''' <summary>Types a path into the next open or save file dialog and accepts it.</summary>
    Public Sub OnFileDialog(path As String)
        OnDialog(Of Form)(Sub(f)
                              Dim dialog = Field(f, "owner")
                              CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = path
                              CType(Field(dialog, "openSaveButton"), Button).PerformClick()
                          End Sub, Function(f) TypeOf Field(f, "owner") Is FileDialog)
    End Sub

    ''' <summary>Chooses the folder in the next folder dialog and accepts it.</summary>
    Public Sub OnFolderDialog(path As String)
        OnDialog(Of Form)(Sub(f)
                              Dim dialog = CType(Field(f, "owner"), FolderBrowserDialog)
                              dialog.SelectedPath = path
                              CType(Field(dialog, "okButton"), Button).PerformClick()
                          End Sub, Function(f) TypeOf Field(f, "owner") Is FolderBrowserDialog)
    End Sub

    ''' <summary>
    ''' Runs print, which opens a print preview of document, lets the preview draw its pages and
    ''' closes it. Returns the number of pages drawn.
    ''' </summary>
    Public Function PreviewPages(document As Printing.PrintDocument, print As Action) As Integer
        Dim pages = 0
        Dim count As Printing.PrintPageEventHandler = Sub() pages += 1
        Dim failure As String = Nothing
        AddHandler document.PrintPage, count
        ' The preview reports a failure of the page drawing in a message box.
        Dim reported = OnMessageBox(DialogResult.OK, Sub(text) failure = text)
        OnDialog(Of PrintPreviewDialog)(Sub(d)
                                            d.PrintPreviewControl.Refresh()
                                            d.Close()
                                        End Sub)
        print()
        reported.Dispose()
        RemoveHandler document.PrintPage, count
        If failure IsNot Nothing Then Throw New InvalidOperationException("The print preview failed: " & failure)
        Return pages
    End Function

    ''' <summary>Moves the pointer over control at p and raises its mouse event of kind (Down, Move or Up) there.</summary>
    Public Sub Mouse(control As Control, kind As String, p As Point)
        Cursor.Position = control.PointToScreen(p)
        control.GetType().GetMethod("OnMouse" & kind, BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(control, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
    End Sub

    ''' <summary>Answers the next message box and hands its text to seen.</summary>
    Public Function OnMessageBox(answer As DialogResult, seen As Action(Of String)) As Windows.Forms.Timer
        Return OnDialog(Of Form)(Sub(f)
                              seen(CStr(Field(f, "msgbox_text")))
                              f.DialogResult = answer
                          End Sub, Function(f) f.GetType().Name = "MessageBoxForm")
    End Function
End Module
