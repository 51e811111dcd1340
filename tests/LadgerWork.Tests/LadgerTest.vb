Imports System.Globalization
Imports System.Threading

''' <summary>
''' Shares the "app" collection's connection and database, so it runs one test at a time with the
''' other test classes.
''' </summary>
<Collection("app")>
Public Class LadgerTest
    Implements IDisposable

    ''' <summary>
    ''' Closes the main window and every sheet the test opened.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        closeall()
    End Sub

    ''' <summary>One entry typed into the sheet and taken with Enter in the amount box.</summary>
    Private Shared Sub enter(ByVal frm As Ladger, ByVal party As String, ByVal receipt As Boolean, ByVal narration As String, ByVal credit As Boolean, ByVal amount As String)
        frm.cmbparty.SelectedItem = party
        ' rdr marks a receipt and rdb a bill; together with the narration they make text such as
        ' "Bill No. 12" or "Receipt cash".
        If receipt Then frm.rdr.Checked = True Else frm.rdb.Checked = True
        frm.txtnarration.Text = narration
        If credit Then frm.rdcredit.Checked = True Else frm.rddebit.Checked = True
        frm.txtamount.Text = amount
        ' Pressing Enter in the amount box adds the typed entry to the sheet grid.
        key(frm.txtamount, Keys.Enter)
    End Sub

    <Fact>
    Public Sub SheetOfTwoEntriesIsTotalledAndSaved()
        parties("Acme", "Zeta")
        Dim frm As Ladger = open(Of Ladger)(Function(m) m.btnladger)
        frm.btnadd.PerformClick()
        frm.txtdate.Value = New Date(2026, 12, 15)
        enter(frm, "Acme", False, "12", False, "100")
        enter(frm, "Zeta", True, "cash", True, "50")
        ' Grid rows read party|date|narration|debit|credit; the unused side is left blank and
        ' amounts show two decimals.
        Assert.Equal(New String() {"Acme|15/Dec/2026|Bill No. 12|100.00|", "Zeta|15/Dec/2026|Receipt cash||50.00"}, gridrows(frm.dgridladger))
        Assert.Equal("100", frm.lbltotaldebit.Text)
        Assert.Equal("50", frm.lblcredittotal.Text)
        frm.btnadd.PerformClick()
        ' Acme is saved as accountid 1 and Zeta as 2, the ids that parties gave them.
        Assert.Equal(New String() {"1|Bill No. 12|100|0|15/Dec/2026", "2|Receipt cash|0|50|15/Dec/2026"},
                     rows("select accountid,narration,damount,camount,billdate from ladger order by voucherid", 5))
        Assert.Equal(0, frm.dgridladger.Rows.Count)
        Assert.Equal("Add", frm.btnadd.Text)
        Assert.Equal("Close", frm.btnclose.Text)
    End Sub

    ''' <summary>Text typed into a cell's editing box; its KeyUp is what the form listens to.</summary>
    Private Shared Sub typeincell(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer, ByVal text As String)
        ' The cell must be in edit mode so that EditingControl exists and gets the typed text.
        grid.CurrentCell = grid.Item(column, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        ' The KeyUp is what makes the form total again; the key itself does not matter.
        key(grid.EditingControl, Keys.D0, up:=True)
        grid.EndEdit()
    End Sub

    <Fact>
    Public Sub EditingAnAmountCellUpdatesTheTotals()
        parties("Acme")
        Dim frm As Ladger = open(Of Ladger)(Function(m) m.btnladger)
        frm.btnadd.PerformClick()
        enter(frm, "Acme", False, "1", False, "100")
        enter(frm, "Acme", False, "2", True, "30")
        ' Column 3 is debit, so row 0 at 250 makes the debit total 250.
        typeincell(frm.dgridladger, 3, 0, "250")
        Assert.Equal("250", frm.lbltotaldebit.Text)
        ' Column 4 is credit, so row 1 at 45 makes the credit total 45.
        typeincell(frm.dgridladger, 4, 1, "45")
        Assert.Equal("45", frm.lblcredittotal.Text)
    End Sub

    <Fact>
    Public Sub RefusalsAndCancel()
        parties("Acme")
        Dim frm As Ladger = open(Of Ladger)(Function(m) m.btnladger)
        frm.btnadd.PerformClick()
        ' Enter with no party selected is refused before the amount is checked.
        Assert.Equal(New String() {"Not party selected"}, answer(DialogResult.OK, Sub() key(frm.txtamount, Keys.Enter)))
        frm.cmbparty.SelectedItem = "Acme"
        Assert.Equal(New String() {"No amount specified"}, answer(DialogResult.OK, Sub() key(frm.txtamount, Keys.Enter)))
        Assert.Equal(New String() {"No record in sheet to save"}, answer(DialogResult.OK, Sub() frm.btnadd.PerformClick()))
        Assert.Equal(0, frm.dgridladger.Rows.Count)
        enter(frm, "Acme", False, "1", False, "100")
        ' Cancelling a sheet that has one entry saves nothing, as the check on the ladger table
        ' below shows.
        Assert.Equal(New String() {"Are you sure you want to Cancel this sheet"}, answer(DialogResult.Yes, Sub() frm.btnclose.PerformClick()))
        Assert.Equal("Add", frm.btnadd.Text)
        Assert.Equal("Close", frm.btnclose.Text)
        Assert.False(frm.tblmain.Enabled)
        Assert.Equal({0, 0}, {frm.dgridladger.Rows.Count, Val(frm.lbltotaldebit.Text)})
        Assert.Empty(rows("select voucherid from ladger", 1))
    End Sub

    <Fact>
    Public Sub PartyViewShowsRunningBalanceAndTotals()
        twoparties()
        Dim frm As Ladger = open(Of Ladger)(Function(m) m.btnladger)
        frm.cmbparty.SelectedItem = "Acme"
        ' Acme has no consolidate row, so every entry is listed and the balance runs 100, then 100
        ' - 40 = 60; the closing label is credit minus debit, 40 - 100 = -60.
        Assert.Equal(New String() {"10/May/2026|b1|100.00|0.00|100", "20/May/2026|r1|0.00|40.00|60"}, gridrows(frm.dgridfilldetail))
        Assert.Equal({"100", "40", "-60"}, {frm.lbltotaldebitdetail.Text, frm.lbltotalcreditdetail.Text, frm.lbltotalclosing.Text})
        ' With a consolidate row, the entries up to its date fold into one opening row, also
        ' where dates are written day first.
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' en-GB writes dates day first, so the consolidate date must still be read correctly.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
        Try
            frm.cmbparty.SelectedItem = "Zeta"
        Finally
            ' The culture is put back even if the selection throws, so later tests keep the usual
            ' culture.
            Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' The May entries fold into one opening row: 500 credit - 200 debit = 300 credit, shown as
        ' -300, then -300 + 100 = -200, -200 - 50 = -250 and -250 + 30 = -220.
        Assert.Equal(New String() {"01/Jun/2026|Previous credit balance||300|-300", "05/Jun/2026|b3|100.00|0.00|-200",
                                   "10/Jun/2026|r3|0.00|50.00|-250", "01/Jul/2026|b4|30.00|0.00|-220"}, gridrows(frm.dgridfilldetail))
        ' Debit 100 + 30 = 130, credit 300 + 50 = 350, and closing 350 - 130 = 220.
        Assert.Equal({"130", "350", "220"}, {frm.lbltotaldebitdetail.Text, frm.lbltotalcreditdetail.Text, frm.lbltotalclosing.Text})
    End Sub

    <Fact>
    Public Sub DemoLimitDisablesAdd()
        parties("Acme")
        ' 101 ladger rows are enough for the form to show the demo-limit message when it opens.
        For i As Integer = 1 To 101
            entry(1, "2026-05-10", "b" & i, 1, 0)
        Next
        Dim said As New List(Of String)
        Dim frm As Ladger = open(Of Ladger)(Function(m) m.btnladger, said)
        Assert.Equal(New String() {"You demo limit for Ladger is over"}, said)
        Assert.False(frm.btnadd.Enabled)
    End Sub
End Class
