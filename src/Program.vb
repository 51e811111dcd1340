''' <summary>
''' The start: the shared connection that Ladger and Edit_Sheet use, opened before any form is shown.
''' </summary>
Module Program
    Public con As OleDb.OleDbConnection

    Sub Main()
        opencon()
        Application.EnableVisualStyles()
        Application.Run(New Main_Window)
    End Sub

    Sub opencon()
        con = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;data source=" & Application.StartupPath & "/ladger.accdb;")
        con.Open()
    End Sub
End Module
