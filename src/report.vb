' Builds ledger reports as HTML from an Access database and shows them in a browser control on
' this form. Each report method opens its own connection, writes the page as text into
' RichTextBox1, saves that text as an .htm file and points WebBrowser1 at it, then hides the text
' box. The connection, command, reader and the running figures pre, credit and debit are fields
' shared by both report methods, and partyname carries the saved file name from fillreport to the
' closing handler. The toolbar buttons only act on the page once a report method has loaded it,
' and the closing handler deletes the files the report methods leave behind.
Imports System.Data.OleDb
Public Class report
    Dim cmd As OleDbCommand
    Dim con As OleDbConnection
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Running balance: credits add to it and debits subtract from it. It holds the closing figure
    ''' once a report has been written.
    ''' </summary>
    Dim pre As Double
    ''' <summary>
    ''' Credit and debit of the current ledger row, or the opening balance on its way into pre.
    ''' </summary>
    Dim debit, credit As Double
    ''' <summary>
    ''' Saved file name for the party report, without the extension, and also the name the closing
    ''' handler deletes.
    ''' </summary>
    Dim partyname As String
    ''' <summary>
    ''' Writes one party's ledger for dfrom to dto. It shows an opening balance made from entries
    ''' before dfrom, then the rows returned by qry. For the same account, qry must return date,
    ''' narration, debit amount and credit amount in that order.
    ''' </summary>
    Public Sub fillreport(ByVal id As Integer, ByVal qry As String, ByVal dfrom As Date, ByVal dto As Date, ByVal party As String)
        ' a starts at 1 and only grows, so every ledger row adds to pre rather than restarting the
        ' balance.
        Dim a As Integer
        Try
            a = 1
            ' The database is read from the application folder through the ACE OLEDB 12.0
            ' provider, which must be installed on the machine.
            Dim str As String = "Provider=Microsoft.ACE.OLEDB.12.0;data source=" & Application.StartupPath & "/ladger.accdb;"
            con = New OleDbConnection(str)
            con.Open()
            ' The form is shown before the page exists, so the browser stays blank until Navigate
            ' runs at the end.
            Me.Show()
            partyname = party

            ' Text is added to, not replaced, so the page builds on whatever RichTextBox1 already
            ' holds. On a new form that is nothing.
            Me.RichTextBox1.Text += "<html>" & vbNewLine
            Me.RichTextBox1.Text += "<center><head>" & vbNewLine
            Me.RichTextBox1.Text += "<TITLE> REPORT </title>" & vbNewLine
            Me.RichTextBox1.Text += "<style type=""text/css"" > " & vbNewLine
            Me.RichTextBox1.Text += "@import url(""style.css"");" & vbNewLine
            Me.RichTextBox1.Text += "</style>"
            Me.RichTextBox1.Text += "</head></center>" & vbNewLine
            Me.RichTextBox1.Text += "<body>" & vbNewLine
            Me.RichTextBox1.Text += "<table  border=1 id=""box-table-b"">" & vbNewLine
            Me.RichTextBox1.Text += "<tr>" & vbNewLine
            Me.RichTextBox1.Text += "<td>" & vbNewLine
            Me.RichTextBox1.Text += "Ledger<br>" & vbNewLine
            Me.RichTextBox1.Text += "</td>" & vbNewLine
            Me.RichTextBox1.Text += "</tr>" & vbNewLine
            Me.RichTextBox1.Text += "</table>" & vbNewLine

            Me.RichTextBox1.Text += "<table  border=1 id=""box-table-b"">" & vbNewLine
            Me.RichTextBox1.Text += "<tr>" & vbNewLine
            Me.RichTextBox1.Text += "<td>" & vbNewLine

            Me.RichTextBox1.Text += "<b>" & Today.Date.ToString("dd/MMM/yyyy") & "</b><br>" & vbNewLine
            Me.RichTextBox1.Text += "</td>" & vbNewLine
            Me.RichTextBox1.Text += "</tr>" & vbNewLine
            Me.RichTextBox1.Text += "</table>" & vbNewLine


            Me.RichTextBox1.Text += "<b>" & vbNewLine
            Me.RichTextBox1.Text += "<table  border=1 id=""box-table-b"">" & vbNewLine
            Me.RichTextBox1.Text += "<tr>" & vbNewLine
            Me.RichTextBox1.Text += "<th>Party: " & party & "</th>" & vbNewLine
            Me.RichTextBox1.Text += "</tr>" & vbNewLine
            Me.RichTextBox1.Text += "</table>" & vbNewLine
            Me.RichTextBox1.Text += "<table border=1 id=""box-table-b"">" & vbNewLine
            Me.RichTextBox1.Text += "<tr>" & vbNewLine
            Me.RichTextBox1.Text += "<th>Date " & Format(dfrom, "dd/MMM/yyyy") & " - " & Format(dto, "dd/MMM/yyyy") & "</th>" & vbNewLine
            Me.RichTextBox1.Text += "</tr>" & vbNewLine
            Me.RichTextBox1.Text += "</table>" & vbNewLine
            Me.RichTextBox1.Text += "</b>" & vbNewLine
            Me.RichTextBox1.Text += "<hr>" & vbNewLine

            Me.RichTextBox1.Text += "<table border=1 id=""box-table-b"">" & vbNewLine
            Me.RichTextBox1.Text += "<tr>" & vbNewLine

            Me.RichTextBox1.Text += "<th>Date</th>" & vbNewLine
            Me.RichTextBox1.Text += "<th>Narration</th>" & vbNewLine
            Me.RichTextBox1.Text += "<th>Credit</th>" & vbNewLine
            Me.RichTextBox1.Text += "<th>Debit</th>" & vbNewLine
            Me.RichTextBox1.Text += "<th>Balance</th>" & vbNewLine
            Me.RichTextBox1.Text += "</tr>" & vbNewLine

            ' Net of credits minus debits over all entries strictly before dfrom, with the date as
            ' an Access #...# literal. Entries dated dfrom itself are left for qry.
            Dim sql As String = "select sum(camount)-sum(damount) from ladger where accountid=" & id & " and billdate<#" & Format(dfrom, "dd/MMM/yyyy") & "#"
            cmd = New OleDbCommand(sql, con)
            Dim openingvalue As Object = cmd.ExecuteScalar
            ' With no earlier entries the sum is DBNull, whose text is empty. In that case no
            ' opening row is written, and pre keeps its current field value, which is 0 on a new
            ' form.
            If openingvalue.ToString = "" Then
                credit = 0
            Else
                Me.RichTextBox1.Text += "<tr>" & vbNewLine
                ' A negative net goes in the Debit column with its sign kept. Example: credits of
                ' 500 and debits of 800 give -300 as both debit and balance, and pre becomes -300.
                If Val(openingvalue.ToString) < 0 Then
                    debit = Val(openingvalue.ToString)
                    Me.RichTextBox1.Text += "<td>" & Format(dfrom, "dd/MMM/yyyy") & "</td>" & vbNewLine
                    Me.RichTextBox1.Text += "<td>Previous debit balance</td>" & vbNewLine
                    Me.RichTextBox1.Text += "<td></td>" & vbNewLine
                    ' Opening figures are written unformatted, unlike ledger rows, which are given
                    ' two decimals.
                    Me.RichTextBox1.Text += "<td align=right>" & debit & "</td>" & vbNewLine
                    Me.RichTextBox1.Text += "<td align=right>" & debit & "</td>" & vbNewLine
                    pre = debit
                Else
                    credit = Val(openingvalue.ToString)
                    Me.RichTextBox1.Text += "<td>" & Format(dfrom, "dd/MMM/yyyy") & "</td>" & vbNewLine
                    Me.RichTextBox1.Text += "<td>Previous credit balance</td>" & vbNewLine
                    Me.RichTextBox1.Text += "<td align=right>" & credit & "</td>" & vbNewLine
                    Me.RichTextBox1.Text += "<td></td>" & vbNewLine
                    Me.RichTextBox1.Text += "<td align=right>" & credit & "</td>" & vbNewLine
                    pre = credit

                End If
                Me.RichTextBox1.Text += "</tr>" & vbNewLine
                a = a + 1
            End If

            ' The caller's query runs as given. Column 2 is read as the debit and column 3 as the
            ' credit, which matches the billdate, narration, damount, camount order used in
            ' reportclosing.
            cmd = New OleDbCommand(qry, con)
            dr = cmd.ExecuteReader
            Do While dr.Read
                Me.RichTextBox1.Text += "<tr>" & vbNewLine
                Me.RichTextBox1.Text += "<td>" & Format(dr(0), "dd/MMM/yyyy") & "</td>" & vbNewLine
                Me.RichTextBox1.Text += "<td>" & dr(1).ToString & "</td>" & vbNewLine
                credit = Val(dr(3).ToString)
                ' "#0.00" always shows at least one whole digit and two decimals, so 5 prints as
                ' 5.00 and 0.5 as 0.50.
                Me.RichTextBox1.Text += "<td align=right>" & credit.ToString("#0.00") & "</td>" & vbNewLine
                debit = Val(dr(2).ToString)
                Me.RichTextBox1.Text += "<td align=right>" & debit.ToString("#0.00") & "</td>" & vbNewLine
                If a = 0 Then
                    Me.RichTextBox1.Text += "<td align=right>" & (credit - debit).ToString("#0.00") & "</td>" & vbNewLine
                    pre = credit - debit
                Else
                    ' Each row carries the balance forward. Example: pre of -300 and a row with
                    ' credit 100 and debit 0 show -200, and pre becomes -200.
                    Me.RichTextBox1.Text += "<td align=right>" & (pre + credit - debit).ToString("#0.00") & "</td>" & vbNewLine
                    pre = pre + credit - debit
                End If
                Me.RichTextBox1.Text += "</tr>" & vbNewLine
            Loop
            Me.RichTextBox1.Text += "</table>" & vbNewLine
            Me.RichTextBox1.Text += "<br>" & vbNewLine
            ' The last running balance is the closing balance. With no rows and no opening row it
            ' is pre's starting value.
            Me.RichTextBox1.Text += "<b>Closing Balance:</b> " & pre.ToString("#0.00") & vbNewLine
            Me.RichTextBox1.Text += "</body>" & vbNewLine
            Me.RichTextBox1.Text += "</html>"
            ' PlainText saves the markup exactly as typed, which makes the file valid HTML. The
            ' path is relative to the current directory, while Navigate uses StartupPath, so the
            ' two match only when those folders are the same.
            Me.RichTextBox1.SaveFile(partyname & ".htm", RichTextBoxStreamType.PlainText)
            WebBrowser1.Navigate(Application.StartupPath & "\" & partyname & ".htm")
            ' Hiding the text box leaves the rendered page in view instead of its source.
            Me.RichTextBox1.Visible = False
        Catch ex As Exception
            ' Any failure is shown as a message and stops building, so the page and file stay as
            ' they were at that point.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Print preview and printing work on the page currently loaded in the browser.
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Page setup applies to later printing from the browser.
        WebBrowser1.ShowPageSetupDialog()

    End Sub

    ''' <summary>
    ''' Both report files are removed because either report may have been built. The party page is
    ''' missing after a closing report; File.Delete passes over it, so closing.htm is still removed.
    ''' </summary>
    Private Sub report_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            IO.File.Delete(partyname & ".htm")
            ' This call raises an error when closing.htm does not exist, for example after only a
            ' party ledger. The empty Catch absorbs it so the form still closes.
            My.Computer.FileSystem.DeleteFile("closing.htm")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a closing-balance page for parties names(0) to names(count-1), so names and bsel need
    ''' at least count items. If bsel(w) is False, the party gets one row with its balance over all
    ''' dates. If True, it gets a full ledger starting from its consolidate date.
    ''' </summary>
    Public Sub reportclosing(ByVal names As String(), ByVal count As Integer, ByVal bsel() As Boolean)
        Try
            Dim str As String = "Provider=Microsoft.ACE.OLEDB.12.0;data source=" & Application.StartupPath & "/ladger.accdb;"
            con = New OleDbConnection(str)
            con.Open()
            Me.Show()
            ' Declared once for the whole loop, so it must be reset for each party.
            Dim consolidatedate As DateTime
            Me.RichTextBox1.Text += "<html>" & vbNewLine
            Me.RichTextBox1.Text += "<center><head>" & vbNewLine
            Me.RichTextBox1.Text += "<TITLE> REPORT </title>" & vbNewLine
            Me.RichTextBox1.Text += "<style type=""text/css"" > " & vbNewLine
            Me.RichTextBox1.Text += "@import url(""style.css"");" & vbNewLine
            Me.RichTextBox1.Text += "</style>"
            Me.RichTextBox1.Text += "</head></center>" & vbNewLine
            Me.RichTextBox1.Text += "<body>" & vbNewLine
            ' All parties share one page. Each party is added as its own tables, one after
            ' another.
            Me.RichTextBox1.Text += "<h3>Closing Balance</h3><br>" & vbNewLine
            Me.RichTextBox1.Text += "<b>" & vbNewLine

            ' Each party is looked up by name through customer_master, so names must match
            ' customer_name exactly.
            For w As Integer = 0 To count - 1
                Dim totalcreditr, totaldebitr As Double
                If bsel(w) = False Then
                    Me.RichTextBox1.Text += "<table border=1 id=""box-table-b"">" & vbNewLine
                    Me.RichTextBox1.Text += "<tr>" & vbNewLine

                    Me.RichTextBox1.Text += "<th>Party</th>" & vbNewLine
                    Me.RichTextBox1.Text += "<th>Credit</th>" & vbNewLine
                    Me.RichTextBox1.Text += "<th>Debit</th>" & vbNewLine
                    Me.RichTextBox1.Text += "</tr>" & vbNewLine

                    Me.RichTextBox1.Text += "</b>" & vbNewLine
                    Me.RichTextBox1.Text += "<tr>" & vbNewLine

                    Me.RichTextBox1.Text += "<td>" & names(w) & "</td>" & vbNewLine
                    ' Sum over every date for this party. The name is bound to the ? placeholder,
                    ' which OLE DB fills by position.
                    str = " select sum(camount)-sum(damount) as bal from ladger where accountid=(select customer_id from customer_master where customer_name=?)"
                    cmd = New OleDbCommand(str, con)
                    cmd.Parameters.AddWithValue("@name", names(w))
                    dr = cmd.ExecuteReader
                    If dr.Read Then
                        ' A negative balance is shown as a positive figure in the Debit column.
                        ' Example: -250 shows 250 under Debit. Zero or positive goes under Credit
                        ' as stored.
                        If Val(dr(0).ToString) < 0 Then
                            Me.RichTextBox1.Text += "<td></td>" & vbNewLine
                            totaldebitr += -1 * Val(dr(0).ToString)
                            Me.RichTextBox1.Text += "<td>" & -1 * Val(dr(0).ToString) & "</td>" & vbNewLine
                        Else
                            totalcreditr += Val(dr(0).ToString)
                            ' When the party has no entries the sum is DBNull. Val gives 0, so
                            ' this branch runs and writes an empty Credit cell.
                            Me.RichTextBox1.Text += "<td>" & dr(0).ToString & "</td>" & vbNewLine
                            Me.RichTextBox1.Text += "<td></td>" & vbNewLine

                        End If

                    Else
                        ' An aggregate query normally returns one row, so this path only covers a
                        ' reader that yields nothing. Both cells are left blank.
                        Me.RichTextBox1.Text += "<td></td>" & vbNewLine
                        Me.RichTextBox1.Text += "<td></td>" & vbNewLine

                    End If

                    Me.RichTextBox1.Text += "</tr>" & vbNewLine

                    Me.RichTextBox1.Text += "</table>" & vbNewLine
                Else
                    Me.RichTextBox1.Text += "<table  border=1 id=""box-table-b"">" & vbNewLine
                    Me.RichTextBox1.Text += "<tr>" & vbNewLine
                    Me.RichTextBox1.Text += "<th>Party: " & names(w) & "</th>" & vbNewLine
                    Me.RichTextBox1.Text += "</tr>" & vbNewLine
                    Me.RichTextBox1.Text += "</table>" & vbNewLine
                    Me.RichTextBox1.Text += "<table border=1 id=""box-table-b"">" & vbNewLine
                    Me.RichTextBox1.Text += "<tr>" & vbNewLine

                    Me.RichTextBox1.Text += "<th>Date</th>" & vbNewLine
                    Me.RichTextBox1.Text += "<th>Narration</th>" & vbNewLine
                    Me.RichTextBox1.Text += "<th>Credit</th>" & vbNewLine
                    Me.RichTextBox1.Text += "<th>Debit</th>" & vbNewLine
                    Me.RichTextBox1.Text += "<th>Balance</th>" & vbNewLine
                    Me.RichTextBox1.Text += "</tr>" & vbNewLine
                    ' consolidatedate is declared before the For loop and reset for each party, so a
                    ' party with no consolidate row gets 01/01/0001: no opening row, and all its
                    ' entries.
                    Dim sql As String = "select cdate from consolidate where accountid=(select customer_id from customer_master where customer_name=?)"
                    cmd = New OleDbCommand(sql, con)
                    cmd.Parameters.AddWithValue("@name", names(w))
                    dr = cmd.ExecuteReader
                    ' Clears the previous party's date. Without a consolidate row the default
                    ' DateTime is kept.
                    consolidatedate = Nothing
                    If dr.Read Then
                        consolidatedate = CDate(dr(0))
                    End If
                    Dim openingvalue As Object
                    ' A DateTime always formats to non-empty text, so this test passes for every
                    ' party and openingvalue is always assigned before it is read below.
                    If consolidatedate.ToString <> "" Then
                        ' Entries strictly before the consolidate date make the opening figure,
                        ' worked out the same way as in fillreport.
                        sql = "select sum(camount)-sum(damount) from ladger where accountid=(select customer_id from customer_master where customer_name=?) and billdate<#" & Format(consolidatedate, "dd/MMM/yyyy") & "#"
                        cmd = New OleDbCommand(sql, con)
                        cmd.Parameters.AddWithValue("@name", names(w))
                        openingvalue = cmd.ExecuteScalar
                    End If
                    If openingvalue.ToString = "" Then
                        credit = 0
                    Else
                        Me.RichTextBox1.Text += "<tr>" & vbNewLine
                        ' The sign decides the column, as in fillreport. A negative opening stays
                        ' negative in the Debit and Balance cells.
                        If Val(openingvalue.ToString) < 0 Then
                            debit = Val(openingvalue.ToString)
                            Me.RichTextBox1.Text += "<td>" & Format(consolidatedate, "dd/MMM/yyyy") & "</td>" & vbNewLine
                            Me.RichTextBox1.Text += "<td>Previous debit balance</td>" & vbNewLine
                            Me.RichTextBox1.Text += "<td></td>" & vbNewLine
                            Me.RichTextBox1.Text += "<td align=right>" & debit & "</td>" & vbNewLine
                            Me.RichTextBox1.Text += "<td align=right>" & debit & "</td>" & vbNewLine
                            pre = debit
                        Else
                            credit = Val(openingvalue.ToString)
                            Me.RichTextBox1.Text += "<td>" & Format(consolidatedate, "dd/MMM/yyyy") & "</td>" & vbNewLine
                            Me.RichTextBox1.Text += "<td>Previous credit balance</td>" & vbNewLine
                            Me.RichTextBox1.Text += "<td align=right>" & credit & "</td>" & vbNewLine
                            Me.RichTextBox1.Text += "<td></td>" & vbNewLine
                            Me.RichTextBox1.Text += "<td align=right>" & credit & "</td>" & vbNewLine
                            pre = credit

                        End If
                        Me.RichTextBox1.Text += "</tr>" & vbNewLine
                    End If

                    ' With an opening row, entries are listed from consolidatedate on (>=), so the
                    ' entries before that date are counted once, in the opening figure. Otherwise
                    ' all entries are listed.
                    If openingvalue.ToString <> "" Then
                        str = "select billdate,narration,damount,camount from ladger where accountid=(select customer_id from customer_master where customer_name=?) and billdate>=#" & Format(consolidatedate, "dd/MMM/yyyy") & "#"
                    Else
                        str = "select billdate,narration,damount,camount from ladger where accountid=(select customer_id from customer_master where customer_name=?)"
                    End If
                    ' The parameter is added again because each OleDbCommand has its own parameter
                    ' list.
                    cmd = New OleDbCommand(str, con)
                    cmd.Parameters.AddWithValue("@name", names(w))
                    dr = cmd.ExecuteReader
                    ' r starts at 1 for each party, as a does in fillreport, so every row adds to
                    ' pre, which holds the party's opening balance, or 0 without an opening row.
                    Dim r As Integer = 1
                    Do While dr.Read
                        Me.RichTextBox1.Text += "<tr>" & vbNewLine
                        ' Columns are read by position: 0 date, 1 narration, 2 damount as debit, 3
                        ' camount as credit.
                        Me.RichTextBox1.Text += "<td>" & Format(dr(0), "dd/MMM/yyyy") & "</td>" & vbNewLine
                        Me.RichTextBox1.Text += "<td>" & dr(1).ToString & "</td>" & vbNewLine
                        credit = Val(dr(3).ToString)
                        Me.RichTextBox1.Text += "<td align=right>" & credit.ToString("#0.00") & "</td>" & vbNewLine
                        debit = Val(dr(2).ToString)
                        Me.RichTextBox1.Text += "<td align=right>" & debit.ToString("#0.00") & "</td>" & vbNewLine
                        If r = 0 Then
                            Me.RichTextBox1.Text += "<td align=right>" & (credit - debit).ToString("#0.00") & "</td>" & vbNewLine
                            pre = credit - debit
                        Else

                            ' Example: an opening of 1000 and a row with debit 250 show 750 and
                            ' leave pre at 750.
                            Me.RichTextBox1.Text += "<td align=right>" & (pre + credit - debit).ToString("#0.00") & "</td>" & vbNewLine
                            pre = pre + credit - debit
                        End If
                        r = r + 1
                        Me.RichTextBox1.Text += "</tr>" & vbNewLine
                    Loop
                    Me.RichTextBox1.Text += "</table>" & vbNewLine

                    Me.RichTextBox1.Text += "<br>" & vbNewLine
                    ' Each party in full mode ends with its own closing balance, below its ledger
                    ' table.
                    Me.RichTextBox1.Text += "<b>Closing Balance:</b> " & pre.ToString("#0.00") & vbNewLine
                End If
                ' These resets stop one party's balance or last row from carrying into the next
                ' party's figures.
                pre = 0
                credit = 0
                debit = 0
            Next
            Me.RichTextBox1.Text += "</body>" & vbNewLine
            Me.RichTextBox1.Text += "</html>"
            ' Written under a fixed name relative to the current directory, so every closing
            ' report overwrites the last one. The closing handler deletes it.
            Me.RichTextBox1.SaveFile("closing.htm", RichTextBoxStreamType.PlainText)
            WebBrowser1.Navigate(Application.StartupPath & "\closing.htm")
            Me.RichTextBox1.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub report_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Lets the user keep a copy of the loaded page, because the generated files are deleted
        ' when the form closes.
        WebBrowser1.ShowSaveAsDialog()

    End Sub
End Class
