''' <summary>
''' Shows ten numbered link labels in FlowLayoutPanel1 for paging results at 100 per page. LoadPage
''' builds the labels on Load. ResultCount enables one label per needed page, up to ten, and Page
''' bolds the matching label and sets the rest to regular. Clicks go through myPageClick, which
''' updates the fonts and Page, then raises PageClick. Before Load, both setters only store their
''' value.
''' </summary>
<System.ComponentModel.DefaultEvent("PageClick")> _
Public Class UC_PageNav


    ''' <summary>
    ''' Carries the clicked page number, 1 to 10.
    ''' </summary>
    Public Event PageClick(ByVal PageNumber As Integer)
    Public Event PagePrev()
    Public Event PageNext()


    ''' <summary>
    ''' Holds what the setter kept: values over 1000 are cut to 1000, while anything up to 100,
    ''' including zero or negatives, is stored unchanged.
    ''' </summary>
    Private _resultcount As Integer = 0
    ''' <summary>獲取或設置結果總數 </summary>
    Public Property ResultCount() As Integer
        Get
            Return _resultcount
        End Get
        Set(ByVal value As Integer)
            Try
                _resultcount = value

                With Me.FlowLayoutPanel1
                    ' One page or less needs no navigation, so every label is disabled; Page is
                    ' left as it was.
                    If value <= SearchCountPerPage Then

                        For Each lb As LinkLabel In .Controls
                            Dim fnt_normal As Font = New Font("Tahoma", 8, FontStyle.Regular)
                            lb.Font = fnt_normal
                            lb.Enabled = False
                        Next

                    Else

                        ' Keeps the page count within the ten labels: 1500 is stored as 1000,
                        ' giving exactly 10 pages.
                        If _resultcount > SearchCountPerPage * 10 Then _resultcount = SearchCountPerPage * 10 '最多顯示 1000 個結果

                        ' Enables one label per page needed, by index, and disables the rest: 250
                        ' results give Ceiling(2.5) = 3, so indices 0 to 2, pages 1 to 3.
                        For i As Short = 0 To .Controls.Count - 1
                            CType(.Controls.Item(i), LinkLabel).Enabled = (i < Math.Ceiling(_resultcount / SearchCountPerPage))
                        Next

                    End If


                End With
            Catch ex As Exception

            End Try
        End Set
    End Property


    Private _page As Integer = 1
    ''' <summary>獲取或設置當前頁碼</summary>
    Public Property Page() As Integer
        Get
            Return _page
        End Get
        Set(ByVal value As Integer)
            Try
                _page = value

                For Each lb As LinkLabel In Me.FlowLayoutPanel1.Controls


                    ' Compares numerically, so a Page outside 1 to 10 matches no label and leaves
                    ' all fonts unchanged.
                    If CDbl(lb.Text) = _page Then
                        Dim fnt_bold As Font = New Font("Tahoma", 10, FontStyle.Bold)
                        lb.Font = fnt_bold

                        With Me.FlowLayoutPanel1
                            For Each x As Control In .Controls
                                If Not x.Equals(lb) Then
                                    Dim fnt_normal As Font = New Font("Tahoma", 8, FontStyle.Regular)
                                    CType(x, LinkLabel).Font = fnt_normal
                                End If
                            Next
                        End With

                    End If

                Next
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private SearchCountPerPage As Integer = 100

    Private Sub UC_PageNav_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Labels must exist before ResultCount = 0 runs, or its disabling loop would find an empty
        ' panel.
        LoadPage()
        ResultCount = 0

        ' This Shared Control setting turns off the cross-thread check for all controls in the
        ' process, not just this one.
        CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub LoadPage()

        Try
            With Me.FlowLayoutPanel1
                .SuspendLayout()
                ' Clearing first means a second LoadPage call rebuilds the ten labels instead of
                ' adding ten more.
                .Controls.Clear()


                For i As Integer = 1 To 10

                    Dim lb As New LinkLabel

                    With lb
                        Dim noMargin As New Padding(0)

                        .LinkColor = Color.White
                        .ActiveLinkColor = Color.White
                        .Margin = noMargin
                        .Padding = noMargin
                        .Text = i
                        .Width = 26
                        .Height = 22
                        .TextAlign = ContentAlignment.MiddleCenter
                        .Cursor = Cursors.Hand

                        AddHandler lb.Click, AddressOf myPageClick
                    End With

                    .Controls.Add(lb)

                Next

                .ResumeLayout()
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shared Click handler for every label; disabled labels get no clicks, so only pages enabled
    ''' by ResultCount reach here.
    ''' </summary>
    Private Sub myPageClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim me_clicked As LinkLabel = CType(sender, LinkLabel)

            Dim fnt_bold As Font = New Font("Tahoma", 10, FontStyle.Bold)
            me_clicked.Font = fnt_bold

            With Me.FlowLayoutPanel1
                For Each x As Control In .Controls
                    If Not x.Equals(me_clicked) Then
                        Dim fnt_normal As Font = New Font("Tahoma", 8, FontStyle.Regular)
                        CType(x, LinkLabel).Font = fnt_normal
                    End If
                Next
            End With

            ' Page is set before the event, so PageClick handlers that read Page see the new
            ' number; the setter repeats this font work.
            Me.Page = Integer.Parse(me_clicked.Text)

            RaiseEvent PageClick(Integer.Parse(me_clicked.Text))
        Catch ex As Exception

        End Try



    End Sub


End Class
