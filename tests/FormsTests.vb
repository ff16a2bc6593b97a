Imports System.Reflection

''' <summary>
''' The windows and controls that nothing opens yet must open cleanly; the small dialogs give their
''' answers; the flat button clicks only while enabled.
''' </summary>
<Collection("Program")>
Public Class FormsTests

    ''' <summary>
    ''' Paints c and everything on it into a bitmap, so a drawing fault fails the test even where
    ''' the window lies beyond Xvfb's small screen and gets no paint message.
    ''' </summary>
    Private Shared Sub PaintAll(ByVal c As Control)
        Using bmp As New Bitmap(Math.Max(1, c.Width), Math.Max(1, c.Height)), g As Graphics = Graphics.FromImage(bmp)
            GetType(Control).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New PaintEventArgs(g, c.ClientRectangle)})
        End Using
        For Each child As Control In c.Controls
            PaintAll(child)
        Next
    End Sub

    ''' <summary>
    ''' Shows f as a dialog and, once it is up, clicks the named controls on it in turn.
    ''' </summary>
    Private Shared Function Answer(ByVal f As Form, ByVal ParamArray names As String()) As DialogResult
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               For Each n As String In names
                                   ClickOn(f.Controls.Find(n, True)(0))
                               Next
                           End Sub
        t.Start()
        Return f.ShowDialog()
    End Function

    <Fact>
    Public Sub FormsAndControlsWithoutOpenerOpen()
        UI.Run(AddressOf OpenWithoutError)
    End Sub

    Private Shared Sub OpenWithoutError()
        Dim errors As New List(Of Exception)
        Dim onError As New Threading.ThreadExceptionEventHandler(Sub(s, e) errors.Add(e.Exception))
        AddHandler Application.ThreadException, onError
        Try
            For Each f As Form In {New frmEditVideo, New frmTest, New frmLoading(True), New frmLoading(False)}
                f.Show()
                Application.DoEvents()
                PaintAll(f)
                f.Close()
            Next
            Using host As New Form
                host.Controls.AddRange({New myTrimTrackbarLeft, New lbl_badge, New UC_PageNav})
                host.Show()
                Application.DoEvents()
                PaintAll(host)
            End Using
        Finally
            RemoveHandler Application.ThreadException, onError
        End Try
        Assert.Empty(errors)
    End Sub

    <Fact>
    Public Sub PageNavAndTrimTrackbarFollowTheirValues()
        UI.Run(Sub()
                   Using host As New Form
                       Dim nav As New UC_PageNav, bar As New myTrimTrackbarLeft
                       host.Controls.AddRange({nav, bar})
                       host.Show()
                       ' A smaller count leaves only its own pages on.
                       nav.ResultCount = 1000
                       nav.ResultCount = 250
                       Assert.Equal(3, nav.FlowLayoutPanel1.Controls.Cast(Of Control).Count(Function(l) l.Enabled))
                       ' At 95 of 100 the handle lies 95% along its travel, short of the end.
                       bar.Value = 95
                       Assert.Equal(CInt(95 * (bar.Width - bar.pFore.Width) / 100), bar.pFore.Left - bar.PBG.Left)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DialogsGiveTheirAnswers()
        Assert.Equal(DialogResult.OK, UI.Run(Function() Answer(New frmAdultSection, "btnOK")))
        Assert.Equal(DialogResult.Cancel, UI.Run(Function() Answer(New frmAdultSection, "btnCancel")))
        Dim tip As New frmAdd2DownloadSuccess
        UI.Run(Function() Answer(tip, "cbDontShow", "btnOK"))
        Assert.True(tip.isChecked)
        ' Its whole message shows, in each language that ships.
        For Each file As String In IO.Directory.GetFiles(Config.dirLanguage, "*.xml")
            Dim text As String = XElement.Load(file).Element("commAddedToDownloadTips").Value
            Assert.True(TextRenderer.MeasureText(text, tip.lblMsg.Font, New Size(tip.lblMsg.Width, 0), TextFormatFlags.WordBreak).Height <= tip.lblMsg.Height, text)
        Next
    End Sub

    <Fact>
    Public Sub ButtonClicksOnlyWhileEnabledAndFitsItsTitle()
        Dim b As New ctl_button
        Dim clicks As Integer = 0
        AddHandler b.MyClick, Sub() clicks += 1
        ClickOn(b)
        b.isEnabled = False
        ClickOn(b)
        Assert.Equal(1, clicks)
        b.Title = New String("W"c, 30)
        Assert.True(b.Width > 75)
    End Sub
End Class
