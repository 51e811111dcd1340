''' <summary>
''' Checks that the Ladger form opened from the main window lists parties by name, whatever order
''' they were added in.
''' </summary>
<Collection("app")>
Public Class StartTest
    <Fact>
    Public Sub LedgerFromMainWindowListsPartiesByName()
        parties("Zeta Traders", "Acme", "O'Neil")
        Dim frm As Ladger = open(Of Ladger)(Function(m) m.btnladger)
        Assert.Equal(New String() {"Acme", "O'Neil", "Zeta Traders"}, frm.cmbparty.Items.Cast(Of String)().ToArray())
        closeall()
    End Sub
End Class
