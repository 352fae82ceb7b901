Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports MyProject = WindowsApplication1.My.MyProject
Imports MySettings = WindowsApplication1.My.MySettings

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one UI thread, where the program's default instances (My.Forms) live, and
''' closes the modal dialogs that the handlers open.
''' </summary>
Friend Module Ui

    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly uiThread As Threading.Thread = StartUiThread()

    Private Function StartUiThread() As Threading.Thread
        Dim t As New Threading.Thread(Sub()
                                          For Each job In work.GetConsumingEnumerable()
                                              job()
                                          Next
                                      End Sub) With {.IsBackground = True}
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread with fresh default forms and default settings.</summary>
    Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New Threading.ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             MyProject.Forms.Form1 = Nothing
                             MyProject.Forms.Form2 = Nothing
                             MyProject.Forms.Form3 = Nothing
                             MySettings.Default.Reset()
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>The default Form1, shown as the program shows it.</summary>
    Function Editor() As Form1
        MyProject.Forms.Form1.Show()
        Pump()
        Return MyProject.Forms.Form1
    End Function

    Function CommandCenter() As Form2
        Return MyProject.Forms.Form2
    End Function

    ''' <summary>Lets the message loop run, Timer1 included.</summary>
    Sub Pump()
        For i = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>Runs body, closing each modal dialog it opens; returns what each one said.</summary>
    Function Dialogs(body As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick, Sub()
                                        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                            Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                            seen.Add(If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog))))
                                            dialog.Close()
                                        Next
                                    End Sub
            closer.Start()
            body()
        End Using
        Return seen
    End Function

    ''' <summary>Raises a control's protected DoubleClick or Click, as the mouse does.</summary>
    Sub Raise(target As Control, eventName As String)
        target.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub
End Module
