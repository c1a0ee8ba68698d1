Imports System.Threading

' The tests share the program's default instances and its data folder, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on a thread of its own, as the program's UI thread, and closes every window the
''' test left open.
''' </summary>
Friend Module Ui

    ''' <summary>
    ''' The program's data folder. The tests delete saved numbers, so a run that names no XDG_DATA_HOME
    ''' gets a fresh one before the program reads it.
    ''' </summary>
    Friend ReadOnly DataFolder As String = OwnDataFolder()

    Private Function OwnDataFolder() As String
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("XDG_DATA_HOME")) Then
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", IO.Path.Combine(IO.Path.GetTempPath(), "data-" & Guid.NewGuid().ToString("N")))
        End If
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Beldara", "PowerLottery")
    End Function

    ''' <summary>The program's own default instances, as its code reaches them through My.Forms.</summary>
    Friend ReadOnly Property Forms As Global.PowerLottery.My.MyProject.MyForms
        Get
            Return Global.PowerLottery.My.MyProject.Forms
        End Get
    End Property

    Sub Run(ByVal body As Action)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                                     Finally
                                         For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                             open.Close()
                                         Next
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Does what a user does and closes the message box it shows, if any; returns that box's caption
    ''' or Nothing.
    ''' </summary>
    Function Answer(ByVal click As Action) As String
        Dim caption As String = Nothing
        Dim closer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                    If box IsNot Nothing Then
                                        caption = box.Text
                                        box.Close()
                                    End If
                                End Sub
        closer.Start()
        click()
        closer.Dispose()
        Return caption
    End Function

    ''' <summary>
    ''' Puts a recording xdg-open first on PATH, so what the program hands to the desktop is written
    ''' to a file instead of opened; returns that file.
    ''' </summary>
    Function RecordOpens() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "opener-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim script = IO.Path.Combine(folder, "xdg-open")
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "printf '%s\n' ""$1"" >> ""$0.log""" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & script).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Return script & ".log"
    End Function

    ''' <summary>Waits for the recording xdg-open to have been given count files, and returns them.</summary>
    Function Opened(ByVal log As String, ByVal count As Integer) As String()
        Dim lines As String() = {}
        For wait = 1 To 100
            If IO.File.Exists(log) Then lines = IO.File.ReadAllLines(log)
            If lines.Length >= count Then Exit For
            Thread.Sleep(100)
        Next
        Return lines
    End Function

End Module
