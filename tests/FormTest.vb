' WinForms under Mono crashes when forms are made on parallel threads.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test in its own empty working directory, where the program reads and writes url.ini,
''' and closes the forms the test opened.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift-JIS")
    Private ReadOnly startDirectory As String = Directory.GetCurrentDirectory()
    Private ReadOnly workDirectory As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub New()
        Directory.CreateDirectory(workDirectory)
        Directory.SetCurrentDirectory(workDirectory)
    End Sub

    Protected Shared Sub WriteUrlIni(ParamArray lines As String())
        File.WriteAllLines("url.ini", lines, ShiftJis)
    End Sub

    ''' <summary>Shows Form1 as the program starts it: its Load reads url.ini.</summary>
    Protected Shared Function StartForm1() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Starts the program through its entry point and hands its main window, once shown, to the
    ''' check, then closes it, which ends the program.
    ''' </summary>
    Protected Shared Sub RunProgram(check As Action(Of Form1))
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim main = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                    If main IsNot Nothing AndAlso main.Visible Then
                        timer.Stop()
                        Try
                            check(main)
                        Finally
                            main.Close()
                        End Try
                    End If
                End Sub
            timer.Start()
            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        End Using
    End Sub

    Protected Shared Function ControlOf(form As Form, name As String) As Control
        Return form.Controls(name)
    End Function

    ''' <summary>
    ''' Runs the action and returns the text of the message box it showed, closed from a Timer,
    ''' or Nothing when it showed none.
    ''' </summary>
    Protected Shared Function CloseMessage(action As Action) As String
        Dim message As String = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                    If box IsNot Nothing Then
                        timer.Stop()
                        message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                        box.Close()
                    End If
                End Sub
            timer.Start()
            action()
        End Using
        Return message
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        Directory.SetCurrentDirectory(startDirectory)
        Directory.Delete(workDirectory, True)
    End Sub
End Class
