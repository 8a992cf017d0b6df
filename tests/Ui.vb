Imports System.Collections.Concurrent
Imports System.IO
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one UI thread, as the program runs its forms: Mono's Windows Forms sends every
''' Await continuation to the thread that made the first control, and the default form instances
''' belong to the thread that uses them.
''' </summary>
Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)()
    Private ReadOnly uiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each job In work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public ReadOnly Property Forms As NetRadioSmall.My.MyProject.MyForms
        Get
            Return NetRadioSmall.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs body on the UI thread and returns the lines that the WebView2 stand-in printed.</summary>
    Public Function Run(body As Action) As String()
        Dim printed As New StringWriter()
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Dim standardOut = Console.Out
                         Console.SetOut(printed)
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             Console.SetOut(standardOut)
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        failure?.Throw()
        Return printed.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Clicks the button, times times in a row, and pumps the message loop until its handlers have finished.</summary>
    Public Sub Click(button As Button, Optional times As Integer = 1)
        Dim handlers As New Operations()
        SynchronizationContext.SetSynchronizationContext(handlers)
        For i = 1 To times
            button.PerformClick()
        Next
        Dim watch = Stopwatch.StartNew()
        While handlers.Running > 0 AndAlso watch.Elapsed.TotalSeconds < 60
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Assert.Equal(0, handlers.Running)
    End Sub

    ''' <summary>
    ''' Puts a folder first on PATH where the program's Shell("C:\PotPlayer\PotPlayerMini64.exe ...")
    ''' calls reach the PotPlayer stand-in, as stubs/with-potplayer does, but with the stand-in's
    ''' output kept in a file. Returns the lines printed there within ten seconds.
    ''' </summary>
    Public Function PlayerLines(expected As Integer, play As Action) As String()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim played = Path.Combine(folder, "played")
        Dim standIn = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/PotPlayerMini64"))
        Directory.CreateDirectory(Path.Combine(folder, "C:/PotPlayer"))
        For Each name In {"C:\PotPlayer\PotPlayerMini64.exe", "C:/PotPlayer/PotPlayerMini64.exe"}
            File.WriteAllText(Path.Combine(folder, name), $"#!/bin/sh{vbLf}exec '{standIn}' ""$@"" >> '{played}'{vbLf}")
        Next
        Process.Start("chmod", $"-R +x ""{folder}""").WaitForExit()
        Dim path0 = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & path0)
        Try
            play()
            Dim watch = Stopwatch.StartNew()
            Do
                Thread.Sleep(50)
                Dim lines = If(File.Exists(played), File.ReadAllLines(played), {})
                If lines.Length >= expected OrElse watch.Elapsed.TotalSeconds > 10 Then Return lines
            Loop
        Finally
            Environment.SetEnvironmentVariable("PATH", path0)
            Directory.Delete(folder, True)
        End Try
    End Function

    ''' <summary>
    ''' Counts the Async Sub handlers still running: each reports its start and end to the context
    ''' it starts on. Continuations go on to the Windows Forms context.
    ''' </summary>
    Private Class Operations
        Inherits SynchronizationContext
        Public Running As Integer
        Private ReadOnly forms As New WindowsFormsSynchronizationContext()

        Public Overrides Sub OperationStarted()
            Running += 1
        End Sub

        Public Overrides Sub OperationCompleted()
            Running -= 1
        End Sub

        Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
            forms.Post(d, state)
        End Sub
    End Class
End Module
