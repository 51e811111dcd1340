Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Runs the main window's two reports on the data from twoparties and reads the page each report
''' saves.
''' </summary>
<Collection("app")>
Public Class ReportTest
    Implements IDisposable

    Public Sub New()
        ' Acme has no consolidate row; Zeta's consolidate date is 01 Jun 2026.
        twoparties()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closeall()
    End Sub

    ''' <summary>The cells of the saved page, and its Closing Balance figures after them.</summary>
    Private Shared Function page(ByVal file As String) As String()
        Dim text As String = IO.File.ReadAllText(file)
        ' The cell texts come in page order, and each Closing Balance figure comes where it
        ' appears, after the cells before it.
        Return Regex.Matches(text, "<td[^>]*>(.*?)</td>|Closing Balance:</b> (\S+)").Cast(Of Match)().Select(Function(m) m.Groups(1).Value & m.Groups(2).Value).ToArray()
    End Function

    <Fact>
    Public Sub LedgerReportShowsOpeningRowRowsInRangeAndClosingBalance()
        Dim frm As report = open(Of report)(Function(m)
                                                m.cmbparty.SelectedItem = "Zeta"
                                                m.dtpfrom.Value = New Date(2026, 6, 1)
                                                m.dtpto.Value = New Date(2026, 6, 30)
                                                Return m.btnledgerreport
                                            End Function)
        ' The Zeta opening row carries the 300 credit. Here the amount columns run credit then
        ' debit, and the balance runs 300, then 300 - 100 = 200, then 200 + 50 = 250. The July
        ' entry is outside the range and does not appear.
        Assert.Equal(New String() {"01/Jun/2026", "Previous credit balance", "300", "", "300",
                                   "05/Jun/2026", "b3", "0.00", "100.00", "200.00",
                                   "10/Jun/2026", "r3", "50.00", "0.00", "250.00", "250.00"}, page("Zeta.htm"))
        frm.Close()
        ' The page is named after the party and is deleted when the report form closes.
        Assert.False(File.Exists("Zeta.htm"))
    End Sub

    <Fact>
    Public Sub ClosingReportGivesBalanceOrFullLedgerFromConsolidateDate()
        ' Zulu, after Zeta, has no consolidate row: all its entries are listed.
        sql("insert into customer_master(customer_id,customer_name) values(3,'Zulu')")
        entry(3, "2026-05-15", "z1", 0, 10)
        Dim frm As report = open(Of report)(Function(m)
                                                ' The checklist is sorted, so it reads Acme, Zeta,
                                                ' Zulu: Zeta and Zulu are checked and Acme is not.
                                                m.chkparty.SetItemChecked(1, True)
                                                m.chkparty.SetItemChecked(2, True)
                                                Return m.btnclosing
                                            End Function)
        ' Unchecked Acme gives one line with its balance of 60; checked Zeta is listed from its
        ' consolidate date, and checked Zulu is listed in full.
        Assert.Equal(New String() {"Acme", "", "60",
                                   "01/Jun/2026", "Previous credit balance", "300", "", "300",
                                   "05/Jun/2026", "b3", "0.00", "100.00", "200.00",
                                   "10/Jun/2026", "r3", "50.00", "0.00", "250.00",
                                   "01/Jul/2026", "b4", "0.00", "30.00", "220.00", "220.00",
                                   "15/May/2026", "z1", "10.00", "0.00", "10.00", "10.00"}, page("closing.htm"))
        frm.Close()
        Assert.False(File.Exists("closing.htm"))
    End Sub
End Class
