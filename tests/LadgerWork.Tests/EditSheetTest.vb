''' <summary>
''' Drives the Edit_Sheet form as a user would, through the main window's button, against a fresh
''' set of parties and vouchers made for each test. A search is started by pressing Enter in the
''' party box, the date box or the narration box, and the grid it fills is compared row by row as
''' text. Edits are made in the grid and saved with the Add button, and deletes are made with the
''' Delete key. The "app" collection shares one connection and database, so these tests run one at a
''' time, and Dispose closes every form between them.
''' </summary>
<Collection("app")>
Public Class EditSheetTest
    Implements IDisposable

    Private ReadOnly frm As Edit_Sheet

    ''' <summary>Vouchers 1 and 2 for Acme, 3 for O'Neil, 4 for Zeta.</summary>
    Public Sub New()
        ' The parties get customer_id 1, 2 and 3 in this order, so accountid 2 is O'Neil and 3 is
        ' Zeta.
        parties("Acme", "O'Neil", "Zeta")
        entry(1, "2026-12-15", "Bill No. 1", 100, 0)
        entry(1, "2026-12-16", "Receipt cash", 0, 40)
        ' The apostrophes in the narration check that quotes in stored text survive the searches.
        entry(2, "2026-12-15", "Bill No. 7 for O'Neil's shop", 70, 0)
        entry(3, "2026-12-15", "Receipt x", 0, 20)
        frm = open(Of Edit_Sheet)(Function(m) m.btneditsheet)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closeall()
    End Sub

    ''' <summary>
    ''' Selects the party first, then presses Enter in the given box, so the same search can be
    ''' started from each control.
    ''' </summary>
    Private Function find(ByVal party As String, ByVal box As Control) As List(Of String)
        frm.cmbparty.SelectedItem = party
        key(box, Keys.Enter)
        Return gridrows(frm.dgridladger)
    End Function

    <Fact>
    Public Sub FindsByPartyDateAndNarration()
        ' Each grid row reads voucher|party|date|narration|debit|credit.
        Assert.Equal(New String() {"1|Acme|15/Dec/2026|Bill No. 1|100|0", "2|Acme|16/Dec/2026|Receipt cash|0|40"}, find("Acme", frm.cmbparty))
        Assert.Equal({"100", "40"}, {frm.lbltotaldebit.Text, frm.lblcredittotal.Text})
        Assert.Equal(New String() {"3|O'Neil|15/Dec/2026|Bill No. 7 for O'Neil's shop|70|0"}, find("O'Neil", frm.cmbparty))
        frm.DateTimePicker1.Value = New Date(2026, 12, 15)
        Assert.Equal(New String() {"1|Acme|15/Dec/2026|Bill No. 1|100|0"}, find("Acme", frm.DateTimePicker1))
        ' With no party selected and Enter pressed in the date box, every party's entries for 15
        ' Dec come back in no fixed order, so they are sorted before comparing.
        Dim all As List(Of String) = find(Nothing, frm.DateTimePicker1)
        all.Sort()
        Assert.Equal(New String() {"1|Acme|15/Dec/2026|Bill No. 1|100|0", "3|O'Neil|15/Dec/2026|Bill No. 7 for O'Neil's shop|70|0", "4|Zeta|15/Dec/2026|Receipt x|0|20"}, all)
        ' The totals cover the filtered rows: debit 100 + 70 = 170 and credit 20.
        Assert.Equal({"170", "20"}, {frm.lbltotaldebit.Text, frm.lblcredittotal.Text})
        ' Lower case "o'neil" still finds "O'Neil's shop", so the narration match ignores case.
        frm.txtnarration.Text = "o'neil"
        Assert.Equal(New String() {"3|O'Neil|15/Dec/2026|Bill No. 7 for O'Neil's shop|70|0"}, find("O'Neil", frm.txtnarration))
        frm.txtnarration.Text = ""
        ' An empty narration narrows nothing: both Acme vouchers are found.
        Assert.Equal(2, find("Acme", frm.txtnarration).Count)
        frm.DateTimePicker1.Checked = True
        frm.DateTimePicker1.Value = New Date(2026, 12, 16)
        ' With the date box ticked and set to 16 Dec, the narration search also filters by date
        ' and leaves only the receipt.
        Assert.Equal(New String() {"2|Acme|16/Dec/2026|Receipt cash|0|40"}, find("Acme", frm.txtnarration))
        frm.cmbparty.SelectedIndex = -1
        Assert.Equal(New String() {"No party selected"}, answer(DialogResult.OK, Sub() key(frm.txtnarration, Keys.Enter)))
    End Sub

    <Fact>
    Public Sub EditAndSaveChangesTheVoucher()
        ' The first click enters edit mode and the second tries to save an empty grid.
        Assert.Equal(New String() {"No Record for updation"}, answer(DialogResult.OK, Sub()
                                                                                         frm.btnadd.PerformClick()
                                                                                         frm.btnadd.PerformClick()
                                                                                     End Sub))
        find("Acme", frm.cmbparty)
        ' Renaming the party moves voucher 1 to Zeta, accountid 3; the unknown name "Nobody" is
        ' saved as accountid 0.
        frm.dgridladger.Item(1, 0).Value = "Zeta"
        frm.dgridladger.Item(1, 1).Value = "Nobody"
        frm.dgridladger.Item(2, 1).Value = "20/Dec/2026"
        ' The # and ' in the narration check that they are stored as typed and not read as a date
        ' or a quote.
        frm.dgridladger.Item(3, 1).Value = "Bill #12 for O'Neil"
        frm.dgridladger.Item(4, 1).Value = "150"
        frm.dgridladger.Item(5, 1).Value = "5"
        frm.btnadd.PerformClick()
        Assert.Equal(New String() {"1|3|Bill No. 1|100|0|15/Dec/2026", "2|0|Bill #12 for O'Neil|150|5|20/Dec/2026"},
                     rows("select voucherid,accountid,narration,damount,camount,billdate from ladger where voucherid<3 order by voucherid", 6))
        Assert.Equal(0, frm.dgridladger.Rows.Count)
        Assert.Equal({"Edit", "Close"}, {frm.btnadd.Text, frm.btnclose.Text})
    End Sub

    <Fact>
    Public Sub DeleteKeyRemovesTheVoucherOnlyWhenAnsweredYes()
        frm.btnadd.PerformClick()
        find("Acme", frm.cmbparty)
        frm.dgridladger.CurrentCell = frm.dgridladger.Item(0, 1)
        ' Row 1 is voucher 2; answering No leaves both Acme vouchers in place.
        Assert.Equal(New String() {"Are you sure you want to delete this record"}, answer(DialogResult.No, Sub() key(frm.dgridladger, Keys.Delete)))
        Assert.Equal(2, rows("select voucherid from ladger where accountid=1", 1).Count)
        find("Acme", frm.cmbparty)
        frm.dgridladger.CurrentCell = frm.dgridladger.Item(0, 1)
        ' Answering Yes deletes voucher 2, so only voucher 1 is left.
        answer(DialogResult.Yes, Sub() key(frm.dgridladger, Keys.Delete))
        Assert.Equal(New String() {"1"}, rows("select voucherid from ladger where accountid=1", 1))
    End Sub

    <Fact>
    Public Sub CancelOfAnEditReturnsToEditAndClose()
        find("Acme", frm.cmbparty)
        frm.btnadd.PerformClick()
        Assert.Equal({"Save", "Cancel"}, {frm.btnadd.Text, frm.btnclose.Text})
        Assert.Equal(New String() {"Are you sure you want to Cancel this sheet"}, answer(DialogResult.Yes, Sub() frm.btnclose.PerformClick()))
        Assert.Equal({"Edit", "Close"}, {frm.btnadd.Text, frm.btnclose.Text})
        ' After the cancel, the input area is disabled again and the grid and totals are cleared.
        Assert.False(frm.tblmain.Enabled)
        Assert.Equal({0, 0}, {frm.dgridladger.Rows.Count, Val(frm.lbltotaldebit.Text)})
    End Sub
End Class
