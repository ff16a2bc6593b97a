Imports System.Threading

''' <summary>
''' Runs the program as its start does, on one UI thread of its own with its message loop, against
''' the stand-in web server and in a folder of its own. Tests hand work to that thread and answer
''' the windows it opens.
''' </summary>
Public Module UI

    Private mainWindow As frmMain = Nothing
    Private ReadOnly answers As New List(Of Func(Of Form, Boolean))
    Public Server As WebServer = Nothing
    ''' <summary>
    ''' The folder the program's settings and files go to during the tests.
    ''' </summary>
    Public Home As String = ""

    ''' <summary>
    ''' The main window, started once; the trial reminder it shows first is closed.
    ''' </summary>
    Public Function Main() As frmMain
        If mainWindow IsNot Nothing Then Return mainWindow
        Home = IO.Path.Combine(IO.Path.GetTempPath(), "ytds-tests-" & Process.GetCurrentProcess().Id)
        Environment.SetEnvironmentVariable("HOME", Home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Home & "/.config")
        Environment.SetEnvironmentVariable("CAPTURE_HOST_FILE", Home & "/capture.txt")
        Dim data As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        Server = WebServer.Start(0, data)
        RtmpServer.Start(data)
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", Server.Port)
        Config.AppCloseConfirm = False
        Config.dirLanguage = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lang")
        ' The shipped TV list, not one that an earlier run left in the user data folder.
        IO.Directory.CreateDirectory(Home)
        Config.fileTVList = IO.Path.Combine(Home, "tv-list.xml")

        Dim ready As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    mainWindow = Global.YouTubeDownloaderSuite.My.MyProject.Forms.frmMain
                                    Dim timer As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                    AddHandler timer.Tick, AddressOf AnswerOpenWindows
                                    AddHandler mainWindow.Shown, Sub() ready.Set()
                                    Application.Run(mainWindow)
                                Catch ex As Exception
                                    failure = ex
                                    ready.Set()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        Answer(Of frmTrialReminder)(Sub(f) f.DialogResult = DialogResult.OK)
        t.Start()
        If Not ready.WaitOne(60000) OrElse failure IsNot Nothing Then Throw New Exception("the main window did not start", failure)
        WaitFor(Function() Not Application.OpenForms.OfType(Of frmTrialReminder).Any)
        Return mainWindow
    End Function

    ''' <summary>
    ''' Runs the action on the UI thread and waits for it; the windows it opens modally are answered
    ''' meanwhile by what Answer registered.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        mainWindow.Invoke(action)
    End Sub

    Public Function Run(Of T)(ByVal f As Func(Of T)) As T
        Return mainWindow.Invoke(f)
    End Function

    ''' <summary>
    ''' The next open window of type T is handed to action once, on the UI thread.
    ''' </summary>
    Public Sub Answer(Of T As Form)(ByVal action As Action(Of T))
        SyncLock answers
            answers.Add(Function(f As Form)
                            If Not TypeOf f Is T OrElse Not f.Visible Then Return False
                            action(CType(f, T))
                            Return True
                        End Function)
        End SyncLock
    End Sub

    Private Sub AnswerOpenWindows(ByVal sender As Object, ByVal e As EventArgs)
        SyncLock answers
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                Dim answer As Func(Of Form, Boolean) = answers.FirstOrDefault(Function(a) a(f))
                If answer IsNot Nothing Then answers.Remove(answer)
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Waits until the condition, checked on the UI thread, holds; fails after 30 seconds.
    ''' </summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(30)
        While Not Run(condition)
            If Now > until Then Throw New TimeoutException("condition not met")
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' The open windows of type T, read on the UI thread.
    ''' </summary>
    Public Function OpenWindows(Of T As Form)() As List(Of T)
        Return Run(Function() Application.OpenForms.OfType(Of T).ToList)
    End Function
    ''' <summary>
    ''' Runs action with the named Config properties set to the values given, then puts them back.
    ''' The program is started first, so Config takes the test's folders.
    ''' </summary>
    Public Sub WithConfig(ByVal action As Action, ByVal ParamArray settings As Object())
        Main()
        Dim props As Reflection.PropertyInfo() = Enumerable.Range(0, settings.Length \ 2).Select(Function(i) GetType(Config).GetProperty(settings(2 * i))).ToArray
        Dim old As Object() = props.Select(Function(p) p.GetValue(Nothing)).ToArray
        Try
            For i As Integer = 0 To props.Length - 1
                props(i).SetValue(Nothing, settings(2 * i + 1))
            Next
            action()
        Finally
            For i As Integer = 0 To props.Length - 1
                props(i).SetValue(Nothing, old(i))
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as the mouse or keyboard would;
    ''' on the UI thread.
    ''' </summary>
    Public Sub Raise(ByVal c As Control, ByVal method As String, Optional ByVal e As EventArgs = Nothing)
        c.GetType.GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    Public Sub ClickOn(ByVal c As Control)
        Raise(c, "OnClick")
    End Sub

    Public Sub ClickLink(ByVal l As LinkLabel)
        Raise(l, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(l.Links(0)))
    End Sub
End Module

''' <summary>
''' Every test class is in this collection, so the program starts, in its own folder, before any
''' test touches its settings.
''' </summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class

Public Class ProgramFixture
    Public Sub New()
        UI.Main()
    End Sub
End Class
