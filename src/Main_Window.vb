''' <summary>
''' Fills the party combo box and the party checklist from customer_master, sorted by name, and
''' opens the Ladger and Edit_Sheet forms or builds a report. A ledger report uses the chosen party
''' and date range; a closing report uses every checklist name with its tick. Every query runs on
''' the shared connection con, so con must be open before this window loads, as Main opens it first.
''' </summary>
Public Class Main_Window
    Dim cmd As OleDb.OleDbCommand
    Dim dr As OleDb.OleDbDataReader

    Private Sub Main_Window_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both lists get the same names in the same order, so index i in chkparty matches index i
        ' in cmbparty.
        cmd = New OleDb.OleDbCommand("select customer_name from customer_master order by customer_name", con)
        dr = cmd.ExecuteReader
        Do While dr.Read
            cmbparty.Items.Add(dr(0).ToString)
            chkparty.Items.Add(dr(0).ToString)
        Loop
    End Sub

    Private Sub btnladger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnladger.Click
        Ladger.Show()
    End Sub

    Private Sub btneditsheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneditsheet.Click
        Edit_Sheet.Show()
    End Sub

    ' Each report gets a new form, because the form appends to its text.
    Private Sub btnledgerreport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnledgerreport.Click
        Dim id As Integer
        cmd = New OleDb.OleDbCommand("select customer_id from customer_master where customer_name=?", con)
        cmd.Parameters.AddWithValue("@name", cmbparty.Text)
        dr = cmd.ExecuteReader
        ' If no party has the typed name, id stays 0 and the query below asks for accountid 0.
        If dr.Read Then id = Val(dr(0).ToString)
        ' Both ends are inclusive; a range from 1 Jun 2026 to 30 Jun 2026 becomes
        ' billdate>=#01/Jun/2026# and billdate<=#30/Jun/2026#.
        Dim qry As String = "select billdate,narration,damount,camount from ladger where accountid=" & id & " and billdate>=#" & Format(dtpfrom.Value, "dd/MMM/yyyy") & "#  and billdate<=#" & Format(dtpto.Value, "dd/MMM/yyyy") & "#"
        Dim frm As New report
        frm.fillreport(id, qry, dtpfrom.Value, dtpto.Value, cmbparty.Text)
    End Sub

    Private Sub btnclosing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclosing.Click
        ' One slot per checklist item; with an empty list the bound is -1 and both arrays are
        ' empty.
        Dim names(chkparty.Items.Count - 1) As String
        Dim ticks(chkparty.Items.Count - 1) As Boolean
        For i As Integer = 0 To chkparty.Items.Count - 1
            names(i) = chkparty.Items(i)
            ticks(i) = chkparty.GetItemChecked(i)
        Next
        Dim frm As New report
        ' names and ticks run parallel by index, so ticks(i) says whether names(i) is checked.
        frm.reportclosing(names, names.Length, ticks)
    End Sub
End Class
