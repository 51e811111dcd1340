''' <summary>
''' Stages debit and credit entries for customers in one grid, saves them as rows of the ladger
''' table, and shows the selected customer's saved entries with a running balance in a second grid.
''' Enter in the amount box checks the input and adds a row to dgridladger. The button captions
''' Add/Save and Close/Cancel hold the form's mode. Save turns each staged customer name into an id
''' and inserts the row, removing rows from the top until the grid is empty. Choosing a party fills
''' dgridfilldetail, and filltotal recomputes every total label from both grids after each change.
''' </summary>
Public Class Ladger
    Dim cmd As OleDb.OleDbCommand
    Dim dr As OleDb.OleDbDataReader
    ''' <summary>
    ''' Added to for each detail row loaded, but the total labels do not read them; filltotal
    ''' recomputes those labels from the grid cells.
    ''' </summary>
    Dim totaldebit, totalcredit As Double
    Dim insertflag As Boolean = False
    ''' <summary>
    ''' Enter commits the typed entry as a new staged row. A blank party or an amount that Val reads
    ''' as 0 (empty, "0.00", or non-numeric text) is rejected with a message and adds nothing.
    ''' </summary>
    Private Sub txtamount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtamount.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim index As Integer
            If cmbparty.Text = "" Then
                MsgBox("Not party selected", MsgBoxStyle.Information)
                Exit Sub
            End If
            If Val(txtamount.Text) = 0 Then
                MsgBox("No amount specified", MsgBoxStyle.Information)
                Exit Sub
            End If
            dgridladger.Rows.Add()
            ' Count is read after Rows.Add, so index - 1 is the row just added. For example, with
            ' 3 rows staged, Count becomes 4 and the values go to row 3.
            index = dgridladger.Rows.Count
            dgridladger.Item(0, index - 1).Value = cmbparty.Text
            dgridladger.Item(1, index - 1).Value = Format(txtdate.Value, "dd/MMM/yyyy")
            ' The narration is prefixed with the caption of whichever of rdb or rdr is checked. If
            ' neither is checked, rdr is checked and its caption is used.
            If rdb.Checked Then
                dgridladger.Item(2, index - 1).Value = rdb.Text & " " & txtnarration.Text
            Else
                rdr.Checked = True
                dgridladger.Item(2, index - 1).Value = rdr.Text & " " & txtnarration.Text
            End If
            ' The amount goes to column 3 (debit) when rddebit is checked, otherwise to column 4
            ' (credit). The other column stays empty, and totals and Save read an empty cell as 0
            ' through Val. "#0.00" turns 5 into "5.00" and 0.5 into "0.50".
            If rddebit.Checked Then
                dgridladger.Item(3, index - 1).Value = Val(txtamount.Text).ToString("#0.00")
            Else
                dgridladger.Item(4, index - 1).Value = Val(txtamount.Text).ToString("#0.00")
            End If
            ' The inputs are reset for the next entry, and filltotal then counts the new row in
            ' the debit and credit labels.
            clearall()
            cmbparty.Focus()
            filltotal()
        End If
    End Sub
    ''' <summary>
    ''' Disables Add when the Ladger table already holds more than 100 rows, so no new sheet can be
    ''' started.
    ''' </summary>
    Sub loadwork()
        Dim str As String
        str = "select count(*) from Ladger"
        cmd = New OleDb.OleDbCommand(str, con)
        If cmd.ExecuteScalar > 100 Then
            MsgBox("You demo limit for Ladger is over")
            btnadd.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Only names are added to the combo box, so every later query finds the customer id by name.
    ''' If two customers share a name, Save uses whichever matching row the query returns first.
    ''' </summary>
    Sub fillparty()
        Dim str As String
        cmbparty.Items.Clear()
        str = "select customer_id,customer_name from customer_master order by customer_name"
        cmd = New OleDb.OleDbCommand(str, con)
        dr = cmd.ExecuteReader
        Do While dr.Read
            cmbparty.Items.Add(dr(1).ToString)
        Loop
    End Sub
    Sub clearall()
        ' "0.00" reads as 0 through Val, so pressing Enter again without typing an amount is
        ' rejected.
        txtamount.Text = "0.00"
        txtnarration.Text = ""
        cmbparty.SelectedIndex = -1

    End Sub
    ''' <summary>
    ''' The form opens in view mode: debit is preselected and the entry panel is disabled until Add
    ''' is clicked. loadwork runs last so its limit check can disable Add.
    ''' </summary>
    Private Sub Ladger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rddebit.Checked = True
        fillparty()
        tblmain.Enabled = False
        dgridladger.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgridladger.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        loadwork()
    End Sub
    Private Sub txtamount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtamount.KeyPress
        ' A '.' is dropped when the text already holds one, so the amount keeps at most one
        ' decimal point.
        If e.KeyChar = "."c Then
            If sender.text.contains(e.KeyChar) = True Then e.KeyChar = ""
        End If
        ' Digits, backspace and '.' pass, and every other key is suppressed.
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = Keys.Back And Not e.KeyChar = "."c Then e.KeyChar = ""

    End Sub


    ''' <summary>
    ''' The button caption decides the action. "Add" enables entry and turns Close into Cancel;
    ''' "Save" writes the staged rows and returns to view mode.
    ''' </summary>
    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        If btnadd.Text = "Add" Then
            btnadd.Text = "Save"
            tblmain.Enabled = True
            btnclose.Text = "Cancel"
            rdb.Checked = True
            cmbparty.Select()
        ElseIf btnadd.Text = "Save" Then
            If dgridladger.Rows.Count = 0 Then
                MsgBox("No record in sheet to save", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim str As String
            Dim acid As Long
            ' Each successful insert removes row 0, so every pass works on the first row and the
            ' loop ends when the grid is empty. If an insert affects no rows, the loop stops with
            ' the rest of the rows still staged and the form still in Save mode.
            Do While dgridladger.Rows.Count > 0
                str = "select customer_id from customer_master where customer_name=?"
                cmd = New OleDb.OleDbCommand(str, con)
                ' OleDb matches ? placeholders by position, not by parameter name. Appending ""
                ' turns an empty cell value into an empty string.
                cmd.Parameters.AddWithValue("@name", dgridladger.Item(0, 0).Value & "")
                dr = cmd.ExecuteReader
                If dr.Read = True Then
                    acid = Val(dr(0).ToString)
                End If
                ' Val turns the empty amount column into 0, so a debit row of "250.00" stores
                ' damount 250 and camount 0. The bill date comes from the dd/MMM/yyyy text in
                ' column 1, and todaydate is the current date in the same format.
                str = "insert into ladger(accountid,Narration,damount,camount,billdate,todaydate) values(" & acid & ",?," & Val(dgridladger.Item(3, 0).Value) & "," _
                      & Val(dgridladger.Item(4, 0).Value) & ",#" & dgridladger.Item(1, 0).Value & "#,#" & Format(Today.Date, "dd/MMM/yyyy") & "#)"
                cmd = New OleDb.OleDbCommand(str, con)
                cmd.Parameters.AddWithValue("@narration", dgridladger.Item(2, 0).Value & "")
                If cmd.ExecuteNonQuery > 0 Then
                    dgridladger.Rows.RemoveAt(0)
                Else
                    MsgBox("Error while updation", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Loop
            btnclose.Text = "Close"
            btnadd.Text = "Add"
            tblmain.Enabled = False
        End If
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        ' Cancel asks for confirmation. Yes discards every staged row and returns to view mode,
        ' and filltotal resets the staged totals to 0.
        If btnclose.Text = "Cancel" Then
            If MessageBox.Show("Are you sure you want to Cancel this sheet", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                btnadd.Text = "Add"
                tblmain.Enabled = False
                btnclose.Text = "Close"
                dgridladger.Rows.Clear()
                filltotal()
            End If
        ElseIf btnclose.Text = "Close" Then
            Me.Close()
        End If
    End Sub
    Private Sub dgridladger_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgridladger.EditingControlShowing
        ' Only the Debit and Credit columns get numeric key filtering and live totals. Their
        ' editing control is a TextBox because these are text box columns. Every column shares
        ' that TextBox, so the handlers are first removed.
        RemoveHandler e.Control.KeyPress, AddressOf amountcell_KeyPress
        RemoveHandler e.Control.KeyUp, AddressOf amountcell_KeyUp
        If dgridladger.CurrentCell.ColumnIndex = 3 Or dgridladger.CurrentCell.ColumnIndex = 4 Then
            Dim txtbox As TextBox
            txtbox = e.Control
            AddHandler txtbox.KeyPress, AddressOf amountcell_KeyPress
            AddHandler txtbox.KeyUp, AddressOf amountcell_KeyUp
        End If

    End Sub

    ''' <summary>
    ''' Applies the same filter as the amount box to the Debit and Credit cells: digits, backspace
    ''' and a single '.'.
    ''' </summary>
    Private Sub amountcell_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If sender.text.contains(e.KeyChar) = True Then
            If e.KeyChar = "."c Then e.KeyChar = ""
        End If
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = Keys.Back And Not e.KeyChar = "."c Then e.KeyChar = ""

    End Sub

    Private Sub txtnarration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnarration.KeyPress
        ' Apostrophes are blocked from the narration.
        If e.KeyChar = "'"c Then e.KeyChar = ""
    End Sub

    ''' <summary>
    ''' Shows the selected party's saved entries. If consolidate has a date for the party, an
    ''' opening-balance row comes first, followed by the entries after that date; otherwise every
    ''' entry is listed. Any exception is shown as a message and leaves the grid as far as it was
    ''' filled.
    ''' </summary>
    Private Sub cmbparty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbparty.SelectedIndexChanged

        Try
            Dim str As String
            Dim openingbalance, amount As Double
            Dim openingvalue As Object
            Dim [cdate] As Date
            Dim balancebillfrom As Object
            str = "select cdate from consolidate where accountid=(select customer_id from customer_master where customer_name=?)"

            cmd = New OleDb.OleDbCommand(str, con)
            cmd.Parameters.AddWithValue("@name", cmbparty.Text)
            dr = cmd.ExecuteReader
            If dr.Read Then
                ' When no consolidate row exists, the value is an empty string, and that empty
                ' string chooses the path that lists every entry.
                balancebillfrom = dr(0).ToString
            Else
                balancebillfrom = ""
            End If
            If balancebillfrom.ToString = "" Then
                str = "select billdate,narration,damount,camount from ladger where accountid=(select customer_id from customer_master where customer_name=?)"
            Else
                [cdate] = balancebillfrom
                ' The consolidate date also becomes the default date for new entries.
                txtdate.Value = [cdate]
                str = "select billdate,narration,damount,camount from ladger where accountid=(select customer_id from customer_master where customer_name=?) and billdate>#" & Format([cdate], "dd/MMM/yyyy") & "#"
            End If
            Dim index As Integer = 0
            dgridfilldetail.Rows.Clear()
            If balancebillfrom.ToString <> "" Then
                ' The opening value is credits minus debits up to and including the consolidate
                ' date. When no rows match, SUM gives Null, whose text is empty, so the balance is
                ' 0 and no opening row is added.
                str = "select sum(camount)-sum(damount) from ladger where accountid=(select customer_id from customer_master where customer_name=?) and billdate<=#" & Format([cdate], "dd/MMM/yyyy") & "#"
                cmd = New OleDb.OleDbCommand(str, con)
                cmd.Parameters.AddWithValue("@name", cmbparty.Text)
                openingvalue = cmd.ExecuteScalar
                If openingvalue.ToString = "" Then
                    openingbalance = 0
                Else
                    openingbalance = Val(openingvalue.ToString)
                    dgridfilldetail.Rows.Add()
                    dgridfilldetail.Item(0, index).Value = Format([cdate], "dd/MMM/yyyy")
                    dgridfilldetail.Item(1, index).Value = "Previous credit balance"
                    ' The opening value is placed in the credit column, so its balance is 0 -
                    ' opening. For example, an opening value of 500 gives a balance of -500.
                    dgridfilldetail.Item(3, index).Value = openingbalance
                    dgridfilldetail.Item(4, index).Value = Val(dgridfilldetail.Item(2, index).Value) - Val(dgridfilldetail.Item(3, index).Value)
                    index = index + 1
                End If
            End If
            If balancebillfrom.ToString <> "" Then
                str = "select billdate,narration,damount,camount from ladger where accountid=(select customer_id from customer_master where customer_name=?) and billdate>#" & Format([cdate], "dd/MMM/yyyy") & "#"
                cmd = New OleDb.OleDbCommand(str, con)
                cmd.Parameters.AddWithValue("@name", cmbparty.Text)
                dr = cmd.ExecuteReader
                Do While dr.Read
                    dgridfilldetail.Rows.Add()
                    dgridfilldetail.Item(0, index).Value = Format(dr(0), "dd/MMM/yyyy")
                    dgridfilldetail.Item(1, index).Value = dr(1).ToString
                    amount = Val(dr(2).ToString)
                    totaldebit = totaldebit + amount
                    dgridfilldetail.Item(2, index).Value = amount.ToString("#0.00")
                    amount = Val(dr(3).ToString)
                    totalcredit = totalcredit + amount
                    dgridfilldetail.Item(3, index).Value = amount.ToString("#0.00")
                    ' Column 4 is a running balance: the previous balance plus debit minus credit.
                    ' When an opening row exists, index starts at 1, so the first entry chains
                    ' from it. For example, -500 plus a debit of 200 gives -300.
                    If index = 0 Then
                        dgridfilldetail.Item(4, index).Value = Val(dgridfilldetail.Item(2, index).Value) - Val(dgridfilldetail.Item(3, index).Value)
                    Else
                        dgridfilldetail.Item(4, index).Value = Val(dgridfilldetail.Item(4, index - 1).Value) + Val(dgridfilldetail.Item(2, index).Value) - Val(dgridfilldetail.Item(3, index).Value)
                    End If
                    index = index + 1
                Loop
            Else
                str = "select billdate,narration,damount,camount from ladger where accountid=(select customer_id from customer_master where customer_name=?)"
                cmd = New OleDb.OleDbCommand(str, con)
                cmd.Parameters.AddWithValue("@name", cmbparty.Text)
                dr = cmd.ExecuteReader
                Do While dr.Read
                    dgridfilldetail.Rows.Add()
                    dgridfilldetail.Item(0, index).Value = Format(dr(0), "dd/MMM/yyyy")
                    dgridfilldetail.Item(1, index).Value = dr(1).ToString
                    amount = Val(dr(2).ToString)
                    totaldebit = totaldebit + amount
                    dgridfilldetail.Item(2, index).Value = amount.ToString("#0.00")
                    amount = Val(dr(3).ToString)
                    totalcredit = totalcredit + amount
                    dgridfilldetail.Item(3, index).Value = amount.ToString("#0.00")
                    If index = 0 Then
                        dgridfilldetail.Item(4, index).Value = Val(dgridfilldetail.Item(2, index).Value) - Val(dgridfilldetail.Item(3, index).Value)
                    Else
                        dgridfilldetail.Item(4, index).Value = Val(dgridfilldetail.Item(4, index - 1).Value) + Val(dgridfilldetail.Item(2, index).Value) - Val(dgridfilldetail.Item(3, index).Value)
                    End If
                    index = index + 1
                Loop
            End If
            ' Clearing the selection leaves no highlighted row after the refill, and filltotal
            ' then updates the detail totals and the closing balance.
            dgridfilldetail.ClearSelection()
            filltotal()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Every label is reset to 0, then each cell is added through Val, so empty cells count as 0.
    ''' The staged totals come from dgridladger, and the detail totals and closing balance come only
    ''' from dgridfilldetail.
    ''' </summary>
    Private Sub filltotal()
        Dim index As Integer
        Dim rowcount As Integer = dgridladger.Rows.Count
        lbltotaldebit.Text = 0
        lblcredittotal.Text = 0
        lbltotalclosing.Text = 0
        lbltotalcreditdetail.Text = 0
        lbltotaldebitdetail.Text = 0
        For index = 0 To rowcount - 1
            lbltotaldebit.Text = Val(lbltotaldebit.Text) + Val(dgridladger.Item(3, index).Value)
            lblcredittotal.Text = Val(lblcredittotal.Text) + Val(dgridladger.Item(4, index).Value)
        Next
        rowcount = dgridfilldetail.Rows.Count
        For index = 0 To rowcount - 1
            lbltotaldebitdetail.Text = Val(lbltotaldebitdetail.Text) + Val(dgridfilldetail.Item(2, index).Value)
            lbltotalcreditdetail.Text = Val(lbltotalcreditdetail.Text) + Val(dgridfilldetail.Item(3, index).Value)
        Next
        ' Closing is credit minus debit, the opposite sign to the running balance column. For
        ' example, credits of 700 and debits of 200 give 500.
        lbltotalclosing.Text = Val(lbltotalcreditdetail.Text) - Val(lbltotaldebitdetail.Text)
    End Sub

    ''' <summary>
    ''' Copies the editing TextBox text into the cell on every key release, so filltotal sees the
    ''' typed amount before the edit is committed.
    ''' </summary>
    Private Sub amountcell_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If dgridladger.CurrentCell.ColumnIndex = 3 Then
            dgridladger.Item(3, dgridladger.CurrentRow.Index).Value = sender.text
            filltotal()
        ElseIf dgridladger.CurrentCell.ColumnIndex = 4 Then
            dgridladger.Item(4, dgridladger.CurrentRow.Index).Value = sender.text
            filltotal()
        End If
    End Sub

    Private Sub txtamount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtamount.TextChanged

    End Sub

    Private Sub FlowLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles FlowLayoutPanel1.Paint

    End Sub
End Class
