''' <summary>
''' Looks up a site name typed by the user on a ranking web page, scrapes that page's keyword table
''' into the bdkey table of a local Jet database, and shows the rows in a grid. Clicking cxks starts
''' the navigation; DocumentCompleted then reads the table row by row, inserts each row, reloads the
''' row with the largest 序号 into BdkDataSet, and parses summary divs into labels. Clicking sc
''' empties the table and unbinds the grid. Double-clicking a keyword or title cell opens that row's
''' hidden link in the default browser. Each database step builds its own OleDbConnection from the
''' same connection string.
''' </summary>
Public Class Form1
    Public pagen As Integer = 1
    Public xhnum As Integer = 0
    Public weburl
    Private Sub cxks_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxks.Click
        weburl = cxurl.Text
        ' The raw textbox text is appended to a fixed address; scraping happens later, in
        ' DocumentCompleted.
        WebBrowser1.Navigate("http://www.aizhan.com/baidu/" & weburl)


    End Sub

    ''' <summary>
    ''' Runs on every completed load, so loading the same page again inserts its rows again.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Dim constr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\bdk.mdb"

        Dim conn1 As New System.Data.OleDb.OleDbConnection(constr)
        Dim docglk As HtmlElementCollection
        Dim Doc As HtmlDocument
        Dim gjc, ph, ssl, slll, wypm1, wypmd, gjcurl, biaotiurl
        Doc = WebBrowser1.Document
        docglk = WebBrowser1.Document.Links
        Dim tables = Doc.GetElementsByTagName("table")
        Dim myNum1 As Integer = 1
        Dim mynum2 As Integer = 1

        ' Index 1 is the second table in the page, and the loop starts at row 1 so row 0 (the
        ' header) is skipped; a table with 26 rows gives 25 inserts.
        Dim rows = Doc.GetElementsByTagName("table")(myNum1).GetElementsByTagName("tr")

        For mynum2 = 1 To rows.Count - 1

            ' The Finally block below closes the connection after every insert, so it is reopened
            ' here on each pass.
            If conn1.State = ConnectionState.Closed Then
                conn1.Open()
            End If

            ' Each row must have at least six cells, and cells 1 and 5 must each hold an anchor,
            ' or the lookups throw.
            ph = Doc.GetElementsByTagName("table")(myNum1).GetElementsByTagName("tr")(mynum2).GetElementsByTagName("td")(0).InnerText
            gjc = Doc.GetElementsByTagName("table")(myNum1).GetElementsByTagName("tr")(mynum2).GetElementsByTagName("td")(1).InnerText
            wypm1 = Doc.GetElementsByTagName("table")(myNum1).GetElementsByTagName("tr")(mynum2).GetElementsByTagName("td")(2).InnerText
            ssl = Doc.GetElementsByTagName("table")(myNum1).GetElementsByTagName("tr")(mynum2).GetElementsByTagName("td")(3).InnerText
            slll = Doc.GetElementsByTagName("table")(myNum1).GetElementsByTagName("tr")(mynum2).GetElementsByTagName("td")(4).InnerText
            wypmd = Doc.GetElementsByTagName("table")(myNum1).GetElementsByTagName("tr")(mynum2).GetElementsByTagName("td")(5).InnerText
            gjcurl = Doc.GetElementsByTagName("table")(myNum1).GetElementsByTagName("tr")(mynum2).GetElementsByTagName("td")(1).GetElementsByTagName("a")(0).GetAttribute("href")
            biaotiurl = Doc.GetElementsByTagName("table")(myNum1).GetElementsByTagName("tr")(mynum2).GetElementsByTagName("td")(5).GetElementsByTagName("a")(0).GetAttribute("href")

            Dim sql As Object
            ' The placeholders are positional, so the parameter names are ignored and the order of
            ' the AddWithValue calls must match the table's column order.
            sql = "Insert Into [bdkey] values(?,?,?,?,?,?,?,?)"
            Dim cmd As New System.Data.OleDb.OleDbCommand(sql, conn1)
            ' If(x, "") passes an empty string instead of Nothing.
            cmd.Parameters.AddWithValue("@ph", If(ph, ""))
            cmd.Parameters.AddWithValue("@gjc", If(gjc, ""))
            cmd.Parameters.AddWithValue("@wypm1", If(wypm1, ""))
            cmd.Parameters.AddWithValue("@ssl", If(ssl, ""))
            cmd.Parameters.AddWithValue("@slll", If(slll, ""))
            cmd.Parameters.AddWithValue("@wypmd", If(wypmd, ""))
            cmd.Parameters.AddWithValue("@gjcurl", If(gjcurl, ""))
            cmd.Parameters.AddWithValue("@biaotiurl", If(biaotiurl, ""))
            Try
                ' A failed insert is reported, and the loop still refreshes the grid and moves on
                ' to the next row.
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                conn1.Close()
            End Try

            Dim sqlselect As String
            ' Only the row with the largest 序号 is read back, and it is added into BdkDataSet.bdkey
            ' before the grid is rebound.
            sqlselect = "select top 1 * from bdkey order by 序号 desc"
            Dim da As New System.Data.OleDb.OleDbDataAdapter(sqlselect, constr)
            da.Fill(BdkDataSet, "bdkey")
            DataGridView1.DataSource = BdkDataSet.bdkey
            DataGridView1.Refresh()
        Next

        'debug for 权重
        For Each value1 As HtmlElement In Doc.GetElementsByTagName("div")
            ' The class attribute is read under the DOM property name "ClassName".
            Dim className = value1.GetAttribute("ClassName")
            If className = "pages" Then
                TextBox2.Text = value1.InnerText
            End If

            If className = "box_02_l" Then

                Dim s1 As String
                s1 = value1.InnerText
                Dim mystring()
                Dim ch(0) As Char
                ch(0) = "，"
                ' Splits on the full-width comma; the four parts feed four labels after fixed
                ' label text is removed, and fewer than four parts throws.
                mystring = s1.Split(ch)
                Dim bdqz, wypm, wyss, kzrq As Object
                bdqz = System.Text.RegularExpressions.Regex.Replace(mystring(0), "百度权重值为", String.Empty)
                wypm = System.Text.RegularExpressions.Regex.Replace(mystring(1), "累计找到", String.Empty)
                wypm = System.Text.RegularExpressions.Regex.Replace(wypm, "条记录", String.Empty)

                wyss = System.Text.RegularExpressions.Regex.Replace(mystring(2), "预计百度给该网站的流量为：", String.Empty)
                ' Turns a range such as "100 ~ 200" into "100-200".
                wyss = System.Text.RegularExpressions.Regex.Replace(wyss, " ~ ", "-")

                kzrq = System.Text.RegularExpressions.Regex.Replace(mystring(3), "百度快照日期：", String.Empty)
                kzrq = System.Text.RegularExpressions.Regex.Replace(kzrq, "百度快照日期：", String.Empty)
                ' The second label becomes spaces, so the date and the count stay apart on Label3.
                kzrq = System.Text.RegularExpressions.Regex.Replace(kzrq, "收录数：", "          ")
                kzrq = System.Text.RegularExpressions.Regex.Replace(kzrq, "篇", String.Empty)

                Label5.Text = bdqz
                Label2.Text = wyss
                Label3.Text = kzrq
                Label7.Text = wypm
            End If

        Next
    End Sub

    ''' <summary>
    ''' Deletes every stored row, then clears the dataset table, refills it from the now empty table
    ''' and unbinds the grid.
    ''' </summary>
    Private Sub sc_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sc.Click

        Dim constr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\bdk.mdb"
        Dim conn1 As New System.Data.OleDb.OleDbConnection(constr)

        If conn1.State = ConnectionState.Closed Then
            conn1.Open()
        End If
        Dim sql1 As String
        sql1 = "delete from bdkey"
        Dim cmd1 As New System.Data.OleDb.OleDbCommand(sql1, conn1)
        Try
            cmd1.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            conn1.Close()
        End Try

        Dim sqlselect As String
        sqlselect = "select 序号,关键字,排名,搜索量,收录量,网页标题,关键字链接,标题链接 from bdkey order by 序号"
        Dim da As New System.Data.OleDb.OleDbDataAdapter(sqlselect, constr)
        BdkDataSet.bdkey.Clear()
        da.Fill(BdkDataSet, "bdkey")
        DataGridView1.DataSource = Nothing
        DataGridView1.Refresh()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Existing rows are loaded first so the grid has columns to size; columns 6 and 7 hold the
        ' link URLs, hidden but read by the double-click handler.
        Me.BdkeyTableAdapter.Fill(Me.BdkDataSet.bdkey)
        WebBrowser1.Stop()
        Label11.Text = "使用说明: 1.关键字与网页标题可双击查看目标地址 2.单击表格列标头可进行升降排序 3.进行下一网站查询时请单击删除清除表格数据"
        Label12.Text = "测试版限制查询25条记录" & vbCrLf & vbCrLf & "无限制正式版1.0请登陆www.sample-soft.example"
        DataGridView1.Columns(0).Width = 60
        DataGridView1.Columns(1).Width = 200
        DataGridView1.Columns(2).Width = 150
        DataGridView1.Columns(3).Width = 70
        DataGridView1.Columns(4).Width = 80
        DataGridView1.Columns(5).Width = 400
        DataGridView1.Columns(6).Visible = False
        DataGridView1.Columns(7).Visible = False
    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        ' Keyword column 1 opens link column 6, and title column 5 opens link column 7.
        If e.ColumnIndex = 1 Then
            OpenWebLink(DataGridView1.Rows(e.RowIndex).Cells(6).Value)
        End If
        If e.ColumnIndex = 5 Then
            OpenWebLink(DataGridView1.Rows(e.RowIndex).Cells(7).Value)
        End If
    End Sub

    Private Sub OpenWebLink(ByVal link As Object)
        Dim target As Uri = Nothing
        ' Only absolute http or https addresses are opened; Nothing, a relative path such as "/a"
        ' or any other scheme is ignored.
        If link IsNot Nothing AndAlso Uri.TryCreate(link.ToString, UriKind.Absolute, target) _
            AndAlso (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
            System.Diagnostics.Process.Start(target.AbsoluteUri)
        End If
    End Sub

    Private Sub FillByToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Refills bdkey through the adapter's FillBy query, and any error is shown in a
            ' message box.
            Me.BdkeyTableAdapter.FillBy(Me.BdkDataSet.bdkey)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Halts the navigation in progress in the browser control.
        WebBrowser1.Stop()
    End Sub
End Class
