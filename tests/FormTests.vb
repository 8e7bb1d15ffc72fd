Imports System.Collections.Concurrent
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite
Imports WindowsApplication1

' Drives Form1 as the program joins it, over a fresh bdk.mdb through the Jet stand-in, with the
' browser engine stand-in and the ranking-site stand-in serving pages/ on 127.0.0.1.
Public Class FormTests

    ''' <summary>
    ''' Work queue for the one UI thread started below. WithForm adds an item and blocks until it
    ''' has run, and the consumer runs one item at a time, so forms from different tests never run
    ''' at once.
    ''' </summary>
    Private Shared ReadOnly work As New BlockingCollection(Of Action)()
    ''' <summary>
    ''' Path of this instance's own bdk.mdb. Save, Stored and Execute open it directly through
    ''' Mono.Data.Sqlite.
    ''' </summary>
    Private ReadOnly database As String

    Shared Sub New()
        ' Mono's Windows Forms hands posted messages to the thread that made its first control, so
        ' the forms of every test live on this one thread.
        Dim ui As New Thread(Sub()
                                 ' GetConsumingEnumerable waits while the queue is empty, and the
                                 ' collection is never marked complete, so this loop lasts as long
                                 ' as the process. IsBackground keeps it from holding the process
                                 ' open.
                                 For Each item In work.GetConsumingEnumerable()
                                     item()
                                 Next
                             End Sub) With {.IsBackground = True}
        ' Set before Start, because a thread's apartment can only be chosen while it is unstarted.
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint for
        ' http_proxy. Starting the listener here means connections queue up even before the server
        ' thread reaches AcceptTcpClient.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim pages = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pages")
        ' Serve never returns, so it gets its own background thread.
        Dim server As New Thread(Sub() Site.Serve(listener, pages)) With {.IsBackground = True}
        server.Start()
        ' Set for the whole process before any form exists. Every download the browser engine
        ' starts then goes to this listener, whatever host it names.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
    End Sub

    Public Sub New()
        ' A random folder per test instance, so no test sees another's rows.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' OleDbConnection.Open puts this folder in place of |DataDirectory| in the form's Data
        ' Source.
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        database = Path.Combine(folder, "bdk.mdb")
        ' The file must exist before the form opens, since OleDbConnection.Open throws
        ' FileNotFoundException for a missing file. Opening it through SqliteConnection creates
        ' it, and bdk.sql gives it its table.
        Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bdk.sql")))
    End Sub

    <Fact>
    Public Sub StartFillsTheDataSetFromBdkMdb()
        ' Rows stored before the form is made, so they can only reach the grid through the form's
        ' own load.
        Save(1, "示例")
        Save(2, "示例软件")
        WithForm(Sub(form)
                     Assert.Equal({"示例", "示例软件"}, form.BdkDataSet.bdkey.Select(Function(row) row.关键字))
                     Assert.Equal("http://example.com/2", form.BdkDataSet.bdkey(1)("标题链接"))
                     Assert.StartsWith("使用说明: 1.关键字与网页标题可双击查看目标地址", form.Label11.Text)
                     ' Columns 6 and 7 hold the two links that Save writes last.
                     Assert.False(form.DataGridView1.Columns(6).Visible)
                     Assert.False(form.DataGridView1.Columns(7).Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub DeleteEmptiesBdkMdbAndTheGridAndTheNextQueryShowsOnlyItsRows()
        Save(1, "示例")
        WithForm(Sub(form)
                     ' Expected to empty both the table in the file and the bound DataSet. The
                     ' query after it must then show only its own rows.
                     form.sc.PerformClick()
                     Assert.Empty(Stored("关键字"))
                     Assert.Equal(0, form.BdkDataSet.bdkey.Count)
                     ' The grid keeps its placeholder new row, so empty means that row alone
                     ' remains.
                     Assert.True(form.DataGridView1.Rows.Cast(Of DataGridViewRow)().All(Function(row) row.IsNewRow))
                     Query(form, "relative.example")
                     Assert.Equal({"一", "二"}, Grid(form, 1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub QueryStoresAndShowsEveryKeywordRowAndTheSummary()
        WithForm(Sub(form)
                     Query(form, "example.com")
                     Dim keywords = {"示例", "示例软件", "流量查询", "关键字排名"}
                     ' Stored reads in rowid order, so this checks insertion order as well as the
                     ' values.
                     Assert.Equal(keywords, Stored("关键字"))
                     Assert.Equal({"2350", "860", "310", "145"}, Stored("搜索量"))
                     Assert.Equal(keywords, Grid(form, 1))
                     Assert.Equal({"1", "2", "3", "4"}, Grid(form, 0))
                     Assert.Equal("示例软件 & 工具下载", Grid(form, 5)(1))
                     Assert.Equal("http://www.baidu.com/s?wd=%E7%A4%BA%E4%BE%8B&rn=10", Grid(form, 6)(0))
                     Assert.Equal("http://example.com/soft/", Grid(form, 7)(1))
                     Assert.Equal("3", form.Label5.Text)
                     Assert.Equal("4", form.Label7.Text)
                     Assert.Equal("120-360", form.Label2.Text)
                     ' The spacing is compared exactly: the date, eleven spaces, then the number.
                     Assert.Equal("2011-05-20" & Space(11) & "5230", form.Label3.Text)
                     Assert.Equal("1", form.TextBox2.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ARefusedRowShowsTheDatabaseMessageAndTheOtherRowsGoIn()
        WithForm(Sub(form)
                     Dim messages As New List(Of String)
                     ' This timer ticks on this thread's message loop, including a modal box's
                     ' loop. So each message box raised during Query is read and closed within
                     ' about 50 ms instead of blocking the test.
                     Using closer As New System.Windows.Forms.Timer() With {.Interval = 50}
                         AddHandler closer.Tick, Sub() messages.AddRange(CloseMessageBoxes())
                         closer.Start()
                         Query(form, "refused.example")
                     End Using
                     Assert.Equal(1, messages.Count)
                     ' The message must name the column whose value did not fit. The other rows
                     ' must still be stored.
                     Assert.Contains("bdkey.搜索量", messages(0))
                     Assert.Equal({"一", "三"}, Stored("关键字"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub StopLeavesThePageThatIsLoadingUnread()
        WithForm(Sub(form)
                     Dim completed = False
                     AddHandler form.WebBrowser1.DocumentCompleted, Sub() completed = True
                     form.cxurl.Text = "example.com"
                     form.cxks.PerformClick()
                     ' Clicked before any message is handled, so the download is still running.
                     ' Stop cancels it, and Downloaded returns on a cancelled load without raising
                     ' LoadFinished.
                     form.Button1.PerformClick()
                     ' Two seconds with no DocumentCompleted counts as the page never being read.
                     Assert.False(Pump(Function() completed, 2))
                     Assert.Empty(Stored("关键字"))
                     Assert.Empty(Grid(form, 1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickingAKeywordOrATitleStartsItsLinkAndARelativeLinkIsIgnored()
        WithForm(Sub(form)
                     Query(form, "relative.example")
                     Assert.Equal("http://www.baidu.com/s?wd=one", Grid(form, 6)(0))
                     Assert.Equal("https://relative.example/1", Grid(form, 7)(0))
                     ' Mono's Process.Start cannot open an address and throws: the link was started.
                     Assert.Throws(Of Win32Exception)(Sub() DoubleClick(form, 0, 1))
                     Assert.Throws(Of Win32Exception)(Sub() DoubleClick(form, 0, 5))
                     DoubleClick(form, 1, 1)
                     DoubleClick(form, 1, 5)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAColumnHeaderSortsTheGridByItsValues()
        WithForm(Sub(form)
                     Query(form, "example.com")
                     ' The handler is protected, so reflection calls it as a real header click
                     ' would. Row -1 marks the header of column 3.
                     Dim header = GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                     header.Invoke(form.DataGridView1, {New DataGridViewCellMouseEventArgs(3, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
                     ' This is numeric order: a text sort would give "145", "2350", "310", "860".
                     Assert.Equal({"145", "310", "860", "2350"}, Grid(form, 3))
                 End Sub)
    End Sub

    ' Runs a test on the forms' thread with a Form1 shown, as the program starts it.
    Private Shared Sub WithForm(ByVal test As Action(Of Form1))
        ' The catch keeps a failing test from ending the shared UI thread that later tests need.
        ' Capture keeps the original stack for the rethrow on the test thread.
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             Using form As New Form1()
                                 form.Show()
                                 test(form)
                             End Using
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         ' Set only after Using has disposed the form, so the next test never
                         ' starts while this form is still open.
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then
            failure.Throw()
        End If
    End Sub

    ' Lets the form handle its messages until the condition holds or the seconds have passed.
    Private Shared Function Pump(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > deadline
            ' DoEvents lets the download's completion and timer ticks run on this thread while the
            ' caller waits. Sleep keeps the loop from spinning.
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        ' Checked once more, so a condition that became true at the deadline still counts.
        Return condition()
    End Function

    ' Types the domain, clicks 开始 and waits until the page has been read.
    Private Shared Sub Query(ByVal form As Form1, ByVal domain As String)
        Dim completed = False
        ' Attached before the click, so a page that loads quickly is not missed.
        AddHandler form.WebBrowser1.DocumentCompleted, Sub() completed = True
        form.cxurl.Text = domain
        form.cxks.PerformClick()
        Assert.True(Pump(Function() completed), "no page was read for " & domain)
    End Sub

    ' What the grid does when the content of a cell is double-clicked.
    Private Shared Sub DoubleClick(ByVal form As Form1, ByVal row As Integer, ByVal column As Integer)
        Try
            ' The method is protected, so it is reached by reflection. The
            ' TargetInvocationException is unwrapped so Assert.Throws sees the handler's own
            ' exception with its stack.
            GetType(DataGridView).GetMethod("OnCellContentDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.DataGridView1, {New DataGridViewCellEventArgs(column, row)})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ' Closes the message boxes that are open and gives their text.
    Private Shared Function CloseMessageBoxes() As List(Of String)
        Dim texts As New List(Of String)
        ' Copied with ToList first, because closing a box changes OpenForms while it is being
        ' enumerated. The type and field are Mono's own and are read by reflection.
        For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
        Return texts
    End Function

    ' The values in a column of the grid's rows that show rows of data. (Mono's grid adds a blank
    ' row that shows none when its source changes from the BindingSource to the table.)
    Private Shared Function Grid(ByVal form As Form1, ByVal column As Integer) As List(Of String)
        ' DataBoundItem is Nothing for both the new row and that blank row, so both are left out.
        Return form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(row) row.DataBoundItem IsNot Nothing).Select(Function(row) Convert.ToString(row.Cells(column).Value)).ToList()
    End Function

    Private Sub Save(ByVal number As Integer, ByVal keyword As String)
        ' Eight values in bdkey's column order. Each ? takes the value at its position.
        Execute("insert into bdkey values(?,?,?,?,?,?,?,?)", number, keyword, "第1页第1位", 100, 200, keyword & "网站", "http://www.baidu.com/s?wd=" & number, "http://example.com/" & number)
    End Sub

    Private Function Stored(ByVal column As String) As List(Of String)
        Dim values As New List(Of String)
        Using connection As New SqliteConnection("Data Source=" & database)
            connection.Open()
            ' The column name is pasted into the text, so callers pass only fixed column names.
            Using reader = New SqliteCommand("select " & column & " from bdkey order by rowid", connection).ExecuteReader()
                Do While reader.Read()
                    values.Add(Convert.ToString(reader(0)))
                Loop
            End Using
        End Using
        Return values
    End Function

    Private Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Using connection As New SqliteConnection("Data Source=" & database)
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                For Each value In values
                    ' The parameters have no names; each binds to the ? at its position.
                    command.Parameters.Add(New SqliteParameter() With {.Value = value})
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class
