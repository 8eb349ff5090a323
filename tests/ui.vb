Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test as the program runs: on a UI thread of its own, so that the forms' default
''' instances are new, and with no alarms saved.
''' </summary>
Module ui
    Private shownfailure As Exception

    Sub run(ByVal test As Action)
        Dim failure As Exception = Nothing
        shownfailure = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException, True)
                                    ' Mono hands async completions, such as a download's, to a control that the first
                                    ' UI thread made, so each test's thread makes its own.
                                    Dim completions As New Control
                                    completions.CreateControl()
                                    GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, completions)
                                    My.Settings.acalarms = Nothing
                                    My.Settings.tempalarms = Nothing
                                    My.Settings.hints = False
                                    Try
                                        test()
                                    Finally
                                        ' Forms left undisposed would be finalized as the run ends, which under Mono
                                        ' lays out their tool strips with finalized images and ends the run.
                                        Dim forms = My.Forms.GetType.GetFields.Select(Function(m) TryCast(m.GetValue(My.Forms), Form))
                                        For Each f In forms.Concat(Application.OpenForms.Cast(Of Form)).Where(Function(x) x IsNot Nothing).ToList
                                            f.Dispose()
                                        Next
                                        completions.Dispose()
                                    End Try
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        failure = If(shownfailure, failure)
        If failure IsNot Nothing Then Throw New Exception(failure.ToString)
    End Sub

    ''' <summary>
    ''' Does the action once the form is shown and waits for input, as a user would in a modal dialog.
    ''' A failure in it fails the test and closes the form, which would else wait for input for ever.
    ''' </summary>
    Sub whenshown(ByVal form As Form, ByVal action As Action)
        AddHandler form.Shown, Sub() form.BeginInvoke(Sub()
                                                          Try
                                                              action()
                                                          Catch ex As Exception
                                                              shownfailure = If(shownfailure, ex)
                                                              form.Close()
                                                          End Try
                                                      End Sub)
    End Sub

    ''' <summary>
    ''' Answers the message boxes that the action shows with the button named, else closes them, and
    ''' returns their texts.
    ''' </summary>
    Function messages(ByVal action As Action, Optional ByVal answer As String = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.Name = "MessageBoxForm" Then
                                       seen.Add(field(f, "msgbox_text"))
                                       Dim button = CType(field(f, "buttons"), Button()).FirstOrDefault(Function(b) b IsNot Nothing AndAlso b.Text.Replace("&", "") = answer)
                                       If button Is Nothing Then f.Close() Else button.PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        t.Dispose()
        Return seen
    End Function

    ''' <summary>
    ''' A new file for the stand-in desktop opener (stubs/xdg-open, found on PATH) to write each
    ''' address it is given to.
    ''' </summary>
    Function browserlog() As String
        Dim log As String = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("BROWSER_LOG", log)
        Return log
    End Function

    Sub wait(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Calls a handler or reads a field that the form keeps to itself.
    ''' </summary>
    Function invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    Function field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function

    Sub setfield(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(target, value)
    End Sub

    Function alarm(ByVal name As String, ByVal time As Date, ByVal ParamArray days() As String) As ctalarm
        Return New ctalarm With {.name = name, .enabled = True, .time = time, .days = days, .repeat = days.Length > 0,
                                 .adate = time.Date, .asound = "ding", .volume = 50, .snooze = True, .snoozedur = 5,
                                 .snoozerep = 2, .marqueecolor = "Red", .puzzleimage = "random", .tasks = New List(Of ctalarm.taskstruct)}
    End Function
End Module
