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
        Using done As New ManualResetEventSlim
            _queue.Add(Sub()
                           _dialogFailure = Nothing
                           Try
                               work()
                           Catch ex As Exception
                               failure = ex
                           End Try
                           If failure Is Nothing Then failure = _dialogFailure
                           done.Set()
                       End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>The main window, created and loaded once as the program starts it.</summary>
    Public Function Main() As FCALC1
        Dim f = Global.Reloada.My.MyProject.Forms.FCALC1
        If Not f.Visible Then
            f.Show()
            Application.DoEvents()
        End If
        Return f
    End Function

    ''' <summary>
    ''' Acts on the next shown form of type T (that also fits match) while the program waits in its
    ''' ShowDialog. A failure closes the form and is rethrown by Run.
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(act As Action(Of T), Optional match As Func(Of T, Boolean) = Nothing)
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso (match Is Nothing OrElse match(x)))
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   timer.Dispose()
                                   Try
                                       act(f)
                                   Catch ex As Exception
                                       _dialogFailure = ex
                                       f.Close()
                                   End Try
                               End Sub
        timer.Start()
    End Sub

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

    ''' <summary>Answers the next message box and hands its text to seen.</summary>
    Public Sub OnMessageBox(answer As DialogResult, seen As Action(Of String))
        OnDialog(Of Form)(Sub(f)
                              seen(CStr(Field(f, "msgbox_text")))
                              f.DialogResult = answer
                          End Sub, Function(f) f.GetType().Name = "MessageBoxForm")
    End Sub
End Module
