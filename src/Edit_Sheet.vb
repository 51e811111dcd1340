Imports System.Data.OleDb
Public Class Edit_Sheet
    ''' <summary>
    ''' Shared by every query method. Each call replaces the previous command and reader instead of
    ''' keeping its own.
    ''' </summary>
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Built once by fillparty at load and reused as the suggestion source whenever a party cell in
    ''' column 1 is edited.
    ''' </summary>
    Dim partynames As AutoCompleteStringCollection
    Dim totaldebit As Double, totalcredit As Double
    ''' <summary>
    ''' Holds the last search built by the date, narration or party handler, so the delete handler
    ''' can reload the same rows when deletion is declined.
    ''' </summary>
    Dim qry As String
    ''' <summary>
    ''' Loads the name suggestions first and then locks the editing table. It unchecks the date
    ''' picker so the narration search ignores the date by default, then fills the party combo. Any
    ''' failure is shown as a message box instead of stopping the form.
    ''' </summary>
    Private Sub Edit_Sheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call fillparty()
            tblmain.Enabled = False
            DateTimePicker1.Checked = False
            DateTimePicker1.Value = Today.Date
            Call fillcmb()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the party combo with names only, in alphabetical order. The id column is read by the
    ''' query but not added to the list.
    ''' </summary>
    Private Sub fillcmb()
        cmbparty.Items.Clear()
        Dim str As String
        str = "select customer_id,customer_name from customer_master order by customer_name"
        cmd = New OleDbCommand(str, con)
        dr = cmd.ExecuteReader
        While dr.Read
            cmbparty.Items.Add(dr(1).ToString)
        End While
    End Sub

    ''' <summary>
    ''' Loads every customer name into a new collection, replacing any earlier one, so grid edits
    ''' suggest names that exist in customer_master.
    ''' </summary>
    Private Sub fillparty()
        partynames = New AutoCompleteStringCollection()
        Dim str As String
        str = "select customer_name from customer_master order by customer_name"
        cmd = New OleDbCommand(str, con)
        dr = cmd.ExecuteReader
        While dr.Read
            partynames.Add(dr(0).ToString)
        End While
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal; for example O'Neil
    ''' becomes O''Neil. A Nothing value becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Function sqltext(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' This button doubles as Cancel while editing. Its caption is the only record of the form's
    ''' mode, so it must stay in step with btnadd's caption.
    ''' </summary>
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        If btnclose.Text = "Cancel" Then
            If MessageBox.Show("Are you sure you want to Cancel this sheet", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                btnadd.Text = "Edit"
                tblmain.Enabled = False
                btnclose.Text = "Close"
                ' Clearing the grid discards unsaved edits, and caltotal then resets both totals
                ' to zero.
                dgridladger.Rows.Clear()
                caltotal()
            End If
        ElseIf btnclose.Text = "Close" Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' btnadd toggles between Edit, which unlocks the table, and Save, which writes each grid row
    ''' back to ladger.
    ''' </summary>
    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        If btnadd.Text = "Edit" Then
            btnadd.Text = "Save"
            tblmain.Enabled = True
            btnclose.Text = "Cancel"
        ElseIf btnadd.Text = "Save" Then
            If dgridladger.Rows.Count = 0 Then
                MsgBox("No Record for updation")
                Exit Sub
            End If
            ' Each pass works on row 0 and removes it only after a successful update, so the loop
            ' ends when the grid is empty. A failed row stops the save and stays in the grid,
            ' together with the rows after it, for another try.
            While dgridladger.Rows.Count > 0

                Dim str As String, customeridfrom As Long = 0
                ' Maps the party name in column 1 back to its customer_id. A name with no match
                ' leaves customeridfrom at 0.
                str = "select customer_id from customer_master where customer_name='" & sqltext(dgridladger.Item(1, 0).Value) & "'"
                cmd = New OleDbCommand(str, con)
                dr = cmd.ExecuteReader
                If dr.Read Then
                    customeridfrom = Val(dr(0).ToString)
                End If

                ' Columns 0 to 5 hold voucher id, party, date, narration, debit and credit.
                ' Amounts pass through Val, so blank or non-numeric text becomes 0. The date goes
                ' between # delimiters after any # in the cell is stripped. Example: voucher 12
                ' with debit "150.5" gives damount=150.5 ... where voucherid=12.
                str = "update ladger set accountid=" & customeridfrom & ",narration='" & sqltext(dgridladger.Item(3, 0).Value) & "',damount=" & Val(dgridladger.Item(4, 0).Value) & ",camount=" & Val(dgridladger.Item(5, 0).Value) & ",billdate=#" & Convert.ToString(dgridladger.Item(2, 0).Value).Replace("#", "") & "# where voucherid=" & Val(dgridladger.Item(0, 0).Value)
                cmd = New OleDbCommand(str, con)
                ' Zero affected rows means no ladger row had that voucher id.
                If cmd.ExecuteNonQuery > 0 Then
                    dgridladger.Rows.RemoveAt(0)
                Else
                    MsgBox("Error while updation", MsgBoxStyle.Critical)
                    Exit Sub
                End If

            End While
            ' Restores the read-only state once every row has been saved.
            btnclose.Text = "Close"
            btnadd.Text = "Edit"
            tblmain.Enabled = False
            dgridladger.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter searches by the picked date, narrowed to the typed party when the combo has
    ''' text. The query is stored in qry before the grid is loaded.
    ''' </summary>
    Private Sub DateTimePicker1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateTimePicker1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim str As String
            If cmbparty.Text = "" Then
                str = "select voucherID,customer_name,billdate,narration," & _
                "damount,camount from ladger,customer_master where accountid=customer_id and " & _
                "billdate=#" & Format(DateTimePicker1.Value, "dd/MMM/yyyy") & "#"
                qry = str
            Else
                str = "select voucherID,customer_name,billdate,narration," & _
                "damount,camount from ladger,customer_master where accountid=customer_id and " & _
                "accountid=(select customer_id from customer_master where customer_name='" & _
                sqltext(cmbparty.Text) & "')   and billdate=#" & Format(DateTimePicker1.Value, "dd/MMM/yyyy") & "# "
                qry = str
            End If
            fillgrid(str)
            caltotal()
        End If
    End Sub
    ''' <summary>
    ''' Runs the query twice. The first pass only counts rows and adds that many blank grid rows,
    ''' and the second fills them by index. It therefore relies on both passes returning the same
    ''' rows in the same order, and the select list order must match columns 0 to 5.
    ''' </summary>
    Private Sub fillgrid(ByVal str As String)
        dgridladger.Rows.Clear()
        cmd = New OleDbCommand(str, con)
        dr = cmd.ExecuteReader
        While dr.Read
            dgridladger.Rows.Add()
        End While
        cmd = New OleDbCommand(str, con)
        dr = cmd.ExecuteReader
        ' Starts at 0 because an Integer local defaults to zero.
        Dim i As Integer
        While dr.Read
            dgridladger.Item(0, i).Value = dr(0).ToString
            dgridladger.Item(1, i).Value = dr(1)
            dgridladger.Item(2, i).Value = Format(dr(2), "dd/MMM/yyyy")
            dgridladger.Item(3, i).Value = dr(3).ToString
            dgridladger.Item(4, i).Value = dr(4).ToString
            dgridladger.Item(5, i).Value = dr(5).ToString
            i = i + 1
        End While

    End Sub

    ''' <summary>
    ''' Sets up the editing TextBox by column. Party cells get suggestions from partynames, and
    ''' amount cells get key filters.
    ''' </summary>
    Private Sub dgridladger_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgridladger.EditingControlShowing
        If dgridladger.CurrentCell.ColumnIndex = 1 Then
            Dim autotextbox As TextBox = CType(e.Control, TextBox)
            autotextbox.AutoCompleteSource = AutoCompleteSource.CustomSource
            autotextbox.AutoCompleteCustomSource = partynames
            autotextbox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ElseIf dgridladger.CurrentCell.ColumnIndex = 4 Or dgridladger.CurrentCell.ColumnIndex = 5 Then
            Dim txtamount As TextBox = CType(e.Control, TextBox)
            txtamount.AutoCompleteSource = AutoCompleteSource.None
            ' Removing each handler before adding it keeps exactly one of each. The grid can hand
            ' back the same editing control, and this event fires every time a cell enters edit
            ' mode.
            RemoveHandler txtamount.KeyPress, AddressOf amountcell_KeyPress
            RemoveHandler txtamount.KeyUp, AddressOf amountcell_KeyUp
            AddHandler txtamount.KeyPress, AddressOf amountcell_KeyPress
            AddHandler txtamount.KeyUp, AddressOf amountcell_KeyUp
        End If
    End Sub
    ''' <summary>
    ''' Lets only digits, Backspace and a single decimal point reach amount cells.
    ''' </summary>
    Private Sub amountcell_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If dgridladger.CurrentCell.ColumnIndex <> 4 And dgridladger.CurrentCell.ColumnIndex <> 5 Then
            Exit Sub
        End If
        ' A second '.' is dropped when the text already holds one; for example, typing '.' into
        ' "12.5" does nothing.
        If sender.text.Contains(e.KeyChar) = True Then
            If e.KeyChar = "."c Then
                e.KeyChar = Nothing
            End If
        End If
        ' Setting KeyChar to Nothing swallows the key so it never reaches the text box.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> Keys.Back And e.KeyChar <> "."c Then
            e.KeyChar = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Sums columns 4 and 5 over all rows through Val, so blank cells count as 0. The labels are
    ''' reset first so repeated calls do not add up; for example, debits "100" and "25.5" give
    ''' 125.5.
    ''' </summary>
    Private Sub caltotal()
        Dim n As Integer
        n = dgridladger.Rows.Count
        lbltotaldebit.Text = 0
        lblcredittotal.Text = 0
        Dim i As Integer
        For i = 0 To n - 1
            lbltotaldebit.Text = Val(lbltotaldebit.Text) + Val(dgridladger.Item(4, i).Value)
            lblcredittotal.Text = Val(lblcredittotal.Text) + Val(dgridladger.Item(5, i).Value)

        Next
    End Sub

    ''' <summary>
    ''' Copies the editor's text into the cell on every key release, before the edit is committed,
    ''' so the totals follow typing as it happens.
    ''' </summary>
    Private Sub amountcell_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If dgridladger.CurrentCell.ColumnIndex = 4 Then
            dgridladger.Item(4, dgridladger.CurrentRow.Index).Value = sender.text
            caltotal()
        ElseIf dgridladger.CurrentCell.ColumnIndex = 5 Then
            dgridladger.Item(5, dgridladger.CurrentRow.Index).Value = sender.text
            caltotal()
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter searches the selected party's rows whose narration contains the typed text.
    ''' The picked date is applied only when the date picker's check box is ticked.
    ''' </summary>
    Private Sub txtnarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnarration.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim str As String
            If cmbparty.Text = "" Then
                MsgBox("No party selected")
                Exit Sub
            End If
            dgridladger.Rows.Clear()
            If DateTimePicker1.Checked = True Then
                ' The '%' wildcards on both sides match the text anywhere in the narration.
                str = "select voucherID,customer_name,billdate,narration," & _
               "damount,camount from ladger,customer_master where accountid=customer_id and " & _
               "accountid=(select customer_id from customer_master where customer_name='" & _
               sqltext(cmbparty.Text) & "')   and billdate=#" & Format(DateTimePicker1.Value, "dd/MMM/yyyy") & "# and narration like '%" & _
               sqltext(txtnarration.Text) & "%'"
                qry = str
            Else
                str = "select voucherID,customer_name,billdate,narration," & _
               "damount,camount from ladger,customer_master where accountid=customer_id and " & _
               "accountid=(select customer_id from customer_master where customer_name='" & _
               sqltext(cmbparty.Text) & "')  and narration like '%" & sqltext(txtnarration.Text) & "%'"
                qry = str
            End If
            fillgrid(str)
            caltotal()
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter loads all ladger rows of the named party, with no date or narration filter.
    ''' </summary>
    Private Sub cmbparty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbparty.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim str As String
            str = "select voucherID,customer_name,billdate,narration," & _
               "damount,camount from ladger,customer_master where accountid=customer_id and " & _
               "accountid=(select customer_id from customer_master where customer_name='" & _
               sqltext(cmbparty.Text) & "')"
            qry = str
            fillgrid(str)
            caltotal()
        End If
    End Sub

    ''' <summary>
    ''' Delete removes the current row's voucher from ladger at once, whatever mode the buttons are
    ''' in. Answering No reloads the grid from the last search kept in qry.
    ''' </summary>
    Private Sub dgridladger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgridladger.KeyDown
        If e.KeyCode <> Keys.Delete Then
            Exit Sub
        End If
        If dgridladger.Rows.Count = 0 Then
            MsgBox("No record for deletion")
        Else
            If MessageBox.Show("Are you sure you want to delete this record", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                Dim str As String
                ' The voucher id comes from column 0 of the current row through Val.
                str = "delete from ladger where voucherid=" & Val(dgridladger.Item(0, dgridladger.CurrentRow.Index).Value)
                cmd = New OleDbCommand(str, con)
                cmd.ExecuteNonQuery()
            Else
                fillgrid(qry)
            End If

        End If
    End Sub
End Class
