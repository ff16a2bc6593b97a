Imports System.IO
Imports System.Reflection

<Collection("Program")>
Public Class SupportTests

    <Fact>
    Public Sub WriteINI_ReplacesInItsSectionAndAddsKeysAndSections()
        ' The folder is never created here, so the first WriteINI has to create it and the file
        ' for the delete in Finally to succeed.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Dim file As String = Path.Combine(folder, "config.ini")
        Try
            ini.WriteINI("Main", "A", "1", file)
            ini.WriteINI("Main", "B", "2", file)
            ini.WriteINI("Other", "A", "3", file)
            ini.WriteINI("Main", "A", "4", file)
            ini.WriteINI("Main", "A ", "5", file)
            ini.WriteINI("Main", "A ", "6", file)
            ' A=1 is overwritten in place by A=4, B=2 is appended to Main, and Other follows as a
            ' new section; the trailing space makes "A " a separate key, written as "A =5" and
            ' then replaced by "A =6".
            Assert.Equal({"[Main]", "A=4", "B=2", "A =6", "[Other]", "A=3"}, IO.File.ReadAllLines(file))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub EasyHttp_PostSendsItsBodyAsTheTypeGivenOrAsAForm()
        ' Binding to port 0 lets the system pick a free port, which is read back and released for
        ' HttpListener to take.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim url As String = String.Format("http://127.0.0.1:{0}/", CType(free.LocalEndpoint, Net.IPEndPoint).Port)
        free.Stop()
        Using listener As New Net.HttpListener
            listener.Prefixes.Add(url)
            listener.Start()
            ' Answers each request with the type and body it came with.
            Threading.Tasks.Task.Run(Sub()
                                         For i As Integer = 1 To 2
                                             Dim context As Net.HttpListenerContext = listener.GetContext()
                                             ' The reply echoes the content type, a space, then
                                             ' the body, so "text/plain a=1" shows that both
                                             ' arrived.
                                             Dim reply As Byte() = Text.Encoding.UTF8.GetBytes(context.Request.ContentType & " " & New StreamReader(context.Request.InputStream).ReadToEnd)
                                             context.Response.OutputStream.Write(reply, 0, reply.Length)
                                             context.Response.Close()
                                         Next
                                     End Sub)
            Assert.Equal("text/plain a=1", EasyHttp.Send(url, "a=1", EasyHttp.HTTPMethod.HTTP_POST, "text/plain"))
            ' With no type given, the body goes out as a form.
            Assert.Equal("application/x-www-form-urlencoded b=2", EasyHttp.Send(url, "b=2", EasyHttp.HTTPMethod.HTTP_POST))
        End Using
    End Sub

    <Fact>
    Public Sub Layout_PlacesControlsAndSkipsNothing()
        Dim a As New Panel With {.Left = 10, .Width = 50}
        Dim b As New Panel With {.Width = 30}
        Dim c As New Panel With {.Width = 20}
        Lang.Layout.LineUp(a, Nothing, b, c)
        ' a ends at 10+50=60, so b starts 6 further on at 66 and c at 66+30+6=102; the Nothing is
        ' passed over.
        Assert.Equal({66, 102}, {b.Left, c.Left})

        Lang.Layout.Align2Right(New Panel With {.Left = 100, .Width = 200}, b, Nothing, c)
        ' The reference ends at 100+200=300, so b ends there at 270 and c sits 6 to its left at
        ' 270-6-20=244.
        Assert.Equal({270, 244}, {b.Left, c.Left})

        Lang.Layout.Align2RightWindow(New Panel With {.Width = 400, .Padding = New Padding(2)}, b, c)
        ' b ends at 388, 12 short of the 400 width with padding 2, and c again sits 6 to its left
        ' at 332.
        Assert.Equal({358, 332}, {b.Left, c.Left})

        Lang.Layout.MoveRight(a, Nothing, c, b)
        ' Argument order sets the row: c follows a at 66 and b follows c at 66+20+6=92.
        Assert.Equal({66, 92}, {c.Left, b.Left})
    End Sub

    Private Class LanguageForm
        Inherits Form
        Private Sub ChangeLanguageText()
            Text = Lang.btnCancel
        End Sub
    End Class

    <Fact>
    Public Sub ChangeLanguage_LoadsTheFileAndRetextsOpenWindows()
        Dim german As Lang.LanguageInfo = Lang.Languages.Single(Function(l) l.FileSafeName = "German")
        Assert.Equal("Deutsch", german.DisplayName)
        Assert.NotNull(german.Image)
        ' Windows are used on the program's UI thread.
        Dim texts As String() = UI.Run(Function()
                                            Using frm As New LanguageForm
                                                frm.Show()
                                                Lang.ChangeLanguage("German")
                                                Dim inGerman As String = frm.Text
                                                ' English is restored so that later tests see the
                                                ' shared Lang texts unchanged.
                                                Lang.ChangeLanguage("English")
                                                Return {inGerman, frm.Text}
                                            End Using
                                        End Function)
        Assert.Equal({"Abbrechen", "Cancel"}, texts)
    End Sub

    <Fact>
    Public Sub IsValidEmail_ChecksFormAndLength()
        Assert.True(Tools.IsValidEmail("user.name@mail.example", 255))
        Assert.False(Tools.IsValidEmail("user@mail", 255))
        ' The address has a valid form, but its 17 characters exceed the limit of 10.
        Assert.False(Tools.IsValidEmail("user@mail.example", 10))
    End Sub

    <Fact>
    Public Sub MsgBox_RegisterButtonReturnsRetry()
        Dim shown As String = Nothing
        ' Registered before the dialog opens, this answer is applied by the UI timer while Show
        ' blocks, recording the message and pressing Register.
        UI.Answer(Of frmMessage)(Sub(f)
                                     shown = f.lblMessage.Text
                                     ClickOn(f.btnRegister)
                                 End Sub)
        Assert.Equal(DialogResult.Retry, UI.Run(Function() Tools.MsgBox.Show("Register first", MsgboxType.Critical, False, True)))
        Assert.Equal("Register first", shown)
    End Sub
End Class
