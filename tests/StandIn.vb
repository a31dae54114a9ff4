Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

' Every test starts its own stand-in game, which the trainer finds by name.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The stand-in game from stubs/, driven through its standard input and output.
''' </summary>
Public Class StandIn
    Implements IDisposable

    Shared ReadOnly Root As String = FindRoot(AppDomain.CurrentDomain.BaseDirectory)
    ReadOnly game As Process

    Public Sub New(version As String)
        game = Process.Start(New ProcessStartInfo(Path.Combine(Root, "stubs", "sonic"), version) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
    End Sub

    Shared Function FindRoot(folder As String) As String
        Return If(Directory.Exists(Path.Combine(folder, "stubs")), folder, FindRoot(Path.GetDirectoryName(folder.TrimEnd("/"c))))
    End Function

    Public Sub Send(line As String)
        game.StandardInput.WriteLine(line)
        game.StandardInput.Flush()
    End Sub

    ''' <summary>
    ''' The game's state as its dump prints it: level, player 1, nine slots and 24 chao.
    ''' </summary>
    Public Function Dump() As List(Of String)
        Send("dump")
        Dim lines As New List(Of String)
        For i As Integer = 1 To 35
            lines.Add(game.StandardOutput.ReadLine())
        Next
        Return lines
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        game.StandardInput.Close()
        game.WaitForExit()
    End Sub
End Class

''' <summary>
''' Runs every test's steps on one thread, as Mono's Windows Forms timers tick on one thread only,
''' and there drops the trainer's default form instances and the culture after each test.
''' </summary>
Module Ui
    ReadOnly Property Forms As Global.Trainer1.My.MyProject.MyForms
        Get
            Return Global.Trainer1.My.MyProject.Forms
        End Get
    End Property

    ReadOnly work As New BlockingCollection(Of Action)
    ReadOnly uiThread As Thread = StartUiThread()

    Function StartUiThread() As Thread
        Dim thread As New Thread(
            Sub()
                Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
                For Each steps As Action In work.GetConsumingEnumerable()
                    steps()
                Next
            End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    Sub Run(steps As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             steps()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         Forms.Form1 = Nothing
                         Forms.CharSwitch = Nothing
                         Forms.PositionForm = Nothing
                         Forms.ChaoEd = Nothing
                         Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Lets the forms' timers and events run until the condition holds or five seconds pass.
    ''' </summary>
    Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until condition() OrElse clock.ElapsedMilliseconds > 5000
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>
    ''' Shows the main window and waits until it has found the game.
    ''' </summary>
    Sub ShowMainWindow()
        Forms.Form1.Show()
        Assert.True(WaitFor(Function() Forms.Form1.Label1.Text = "Game found"))
    End Sub

    ''' <summary>
    ''' Makes a new empty folder the current directory, with positions\&lt;level&gt;.txt for
    ''' each pair of level ("4,0") and text given.
    ''' </summary>
    Function UsePositions(ParamArray files() As String) As String
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        For i As Integer = 0 To files.Length - 1 Step 2
            Directory.CreateDirectory("positions")
            File.WriteAllText(Path.Combine("positions", files(i) & ".txt"), files(i + 1))
        Next
        Return Path.Combine(Environment.CurrentDirectory, "positions")
    End Function
End Module
